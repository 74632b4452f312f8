' Stand-in for GeoMedia's styles (PView StyleService, StyleDefinition(s), StyleProperties) and for
' PClient's GMProperty / GMProperties: they hold what the code sets. A style definition's nested
' definitions come into being as they are first reached (a stock style is a tree of them).
Imports Pelrenor.GeoMedia.PView
Imports Pelrenor.GeoMedia.PClient

Public Class GMStyleService
    Implements StyleService

    Public Sub GetStyle(ByVal bstrStyleType As String, ByRef ppStyleDefinition As StyleDefinition) Implements IStyleService.GetStyle
        ppStyleDefinition = New GMStyleDefinition(bstrStyleType).AsInterface()
    End Sub

    Public Sub GetStyleTypes(ByRef pvListOfStyleTypes As Object) Implements IStyleService.GetStyleTypes
        pvListOfStyleTypes = New String() {"Compound Style", "Area Style", "Linear Style", "Simple Line Style", "Text Style"}
    End Sub

    Public Sub GetStyleDescription(ByVal bstrStyleType As String, ByRef pbstrDescription As String) Implements IStyleService.GetStyleDescription
        pbstrDescription = bstrStyleType
    End Sub

    Public Sub GetStyleHelpInformation(ByVal bstrStyleType As String, ByVal bstrControlType As String, ByRef pbstrHelpFileName As String, ByRef plHelpID As Integer) Implements IStyleService.GetStyleHelpInformation
        ' This stub throws NotSupportedException on every call, where the real style service fills
        ' in a help file name and a help ID.
        Throw New NotSupportedException("GetStyleHelpInformation is not part of the GeoMedia stand-in.")
    End Sub
End Class

Public Class GMStyleDefinition
    Public ReadOnly StyleType As String
    Public ReadOnly Children As New GMStyleDefinitions()
    Public ReadOnly Properties As New GMStyleProperties()
    Private mInterface As StyleDefinition

    Public Sub New(ByVal styleType As String)
        Me.StyleType = styleType
    End Sub

    Public Function AsInterface() As StyleDefinition
        If mInterface Is Nothing Then mInterface = StandIn.Create(Of StyleDefinition)(Me)
        Return mInterface
    End Function

    Public ReadOnly Property StyleDefinitions() As StyleDefinitions
        Get
            Return StandIn.Create(Of StyleDefinitions)(Children)
        End Get
    End Property

    Public ReadOnly Property StyleProperties() As StyleProperties
        Get
            Return StandIn.Create(Of StyleProperties)(Properties)
        End Get
    End Property

    ' What is set in the definition and its nested ones, e.g. Area Style[0:[0:{Width=35}]].
    Public Function Describe() As String
        Dim s As String = If(StyleType, "")
        If Properties.Items.Count > 0 Then s &= "{" & String.Join(", ", Properties.Items.Select(Function(p) p.Key & "=" & DescribeValue(p.Value.Value))) & "}"
        If Children.Items.Count > 0 Then s &= "[" & String.Join(", ", Children.Items.Select(Function(c, i) i & ":" & c.Describe())) & "]"
        Return s
    End Function

    Private Shared Function DescribeValue(ByVal v As Object) As String
        Dim d As GMStyleDefinition = TryCast(StandIn.TargetOf(v), GMStyleDefinition)
        If d IsNot Nothing Then Return d.StyleType
        Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
    End Function
End Class

Public Class GMStyleDefinitions
    Public ReadOnly Items As New List(Of GMStyleDefinition)

    ' Zero-based, as the code reaches them (StyleDefinitions(0), (1)).
    Public ReadOnly Property Item(ByVal index As Object) As StyleDefinition
        Get
            Dim i As Integer = Convert.ToInt32(index)
            While Items.Count <= i
                Items.Add(New GMStyleDefinition(""))
            End While
            Return Items(i).AsInterface()
        End Get
    End Property

    Public Sub Append(ByVal pStyleDefinition As StyleDefinition, ByVal vBeforeIndex As Object)
        ' vBeforeIndex is ignored in this stub, so the definition always goes at the end, where
        ' the real collection inserts it before the given index.
        Items.Add(DirectCast(StandIn.TargetOf(pStyleDefinition), GMStyleDefinition))
    End Sub

    Public Function GetEnumerator() As Collections.IEnumerator
        Return Items.Select(Function(d) d.AsInterface()).GetEnumerator()
    End Function
End Class

Public Class GMStyleProperties
    Public ReadOnly Items As New Dictionary(Of String, GMStyleProperty)(StringComparer.OrdinalIgnoreCase)

    Public ReadOnly Property Item(ByVal index As Object) As StyleProperty
        Get
            Dim name As String = CStr(index)
            If Not Items.ContainsKey(name) Then Items(name) = New GMStyleProperty()
            Return StandIn.Create(Of StyleProperty)(Items(name))
        End Get
    End Property

    Public Function Add(ByVal bstrName As String) As StyleProperty
        Items(bstrName) = New GMStyleProperty()
        Return StandIn.Create(Of StyleProperty)(Items(bstrName))
    End Function

    Public Sub Delete(ByVal vIndex As Object)
        Items.Remove(CStr(vIndex))
    End Sub

    Public Function GetEnumerator() As Collections.IEnumerator
        Return Items.Values.Select(Function(p) StandIn.Create(Of StyleProperty)(p)).GetEnumerator()
    End Function
End Class

Public Class GMStyleProperty
    Public Property Value() As Object
End Class

' GMProperty: a name and a value (a legend entry's title).
Public Class GMPropertyObject
    Implements GMProperty
    Public Property Name() As String Implements DGMProperty.Name
    Public Property Value() As Object Implements DGMProperty.Value
End Class

' GMProperties: a legend entry's property set.
Public Class GMPropertySet
    Public ReadOnly Items As New List(Of GMProperty)

    Public Sub Append(ByVal pProperty As GMProperty)
        Items.Add(pProperty)
    End Sub

    Public Function GetValue(ByVal PropertyName As String) As Object
        Dim p As GMProperty = Items.FirstOrDefault(Function(x) String.Equals(x.Name, PropertyName, StringComparison.OrdinalIgnoreCase))
        Return If(p Is Nothing, Nothing, p.Value)
    End Function

    Public ReadOnly Property Count() As Integer
        Get
            Return Items.Count
        End Get
    End Property
End Class
