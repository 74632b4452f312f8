' Stand-in for Microsoft.VisualBasic.Compatibility (the VB6 compatibility library, served by no
' package registry): only the members that ObdaRel calls, each doing its real work.
Imports System.Reflection
Imports System.Runtime.CompilerServices

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' Imitates, over Windows Forms, System.Drawing and System.IO, the VB6 compatibility types and
    ''' helpers that the add-in calls, and the three list controls fill themselves from the file
    ''' system whenever their path or pattern is set.
    ''' </summary>
    Public Class FixedLengthString
        Private mLength As Integer
        Private mValue As String

        Public Sub New(ByVal MaxChars As Integer)
            mLength = MaxChars
            mValue = New String(ChrW(0), MaxChars)
        End Sub

        Public Property Value() As String
            Get
                Return mValue
            End Get
            Set(ByVal v As String)
                If v Is Nothing Then v = ""
                mValue = If(v.Length >= mLength, v.Substring(0, mLength), v.PadRight(mLength))
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return mValue
        End Function
    End Class

    Public Module Support
        Private mTables As New Collections.Generic.Dictionary(Of Assembly, Collections.Generic.Dictionary(Of Integer, String))

        ' Reads the string table "StringTable.txt" (lines "id<TAB>text", \n for a line break)
        ' embedded in the calling assembly, as VB6's LoadResString reads the program's resources.
        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Function LoadResString(ByVal ID As Integer) As String
            Dim asm As Assembly = Assembly.GetCallingAssembly()
            Dim table As Collections.Generic.Dictionary(Of Integer, String) = Nothing
            SyncLock mTables
                If Not mTables.TryGetValue(asm, table) Then
                    table = New Collections.Generic.Dictionary(Of Integer, String)
                    For Each name As String In asm.GetManifestResourceNames()
                        If name.EndsWith("StringTable.txt") Then
                            Using reader As New StreamReader(asm.GetManifestResourceStream(name))
                                Do While reader.Peek() >= 0
                                    Dim line As String = reader.ReadLine()
                                    Dim tab As Integer = line.IndexOf(ChrW(9))
                                    If tab > 0 Then table(CInt(line.Substring(0, tab))) = line.Substring(tab + 1).Replace("\n", vbCrLf)
                                Loop
                            End Using
                        End If
                    Next
                    mTables(asm) = table
                End If
            End SyncLock
            Dim text As String = Nothing
            If Not table.TryGetValue(ID, text) Then Throw New ArgumentException("Resource string " & ID & " not found.")
            Return text
        End Function

        Public Sub SetDefault(ByVal btn As Button, ByVal Value As Boolean)
            Dim frm As Form = btn.FindForm()
            If frm Is Nothing Then Exit Sub
            If Value Then
                frm.AcceptButton = btn
            ElseIf frm.AcceptButton Is btn Then
                frm.AcceptButton = Nothing
            End If
        End Sub

        Public Function GetItemString(ByVal LB As ListBox, ByVal Index As Integer) As String
            Return LB.GetItemText(LB.Items(Index))
        End Function

        Public Function FontChangeName(ByVal CurrentFont As Font, ByVal Name As String) As Font
            Return New Font(Name, CurrentFont.Size, CurrentFont.Style, CurrentFont.Unit)
        End Function

        Public Function FontChangeSize(ByVal CurrentFont As Font, ByVal Size As Single) As Font
            Return New Font(CurrentFont.FontFamily, Size, CurrentFont.Style, CurrentFont.Unit)
        End Function

        Private Function Dpi(ByVal horizontal As Boolean) As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return If(horizontal, g.DpiX, g.DpiY)
            End Using
        End Function

        Public ReadOnly Property TwipsPerPixelX() As Single
            Get
                Return 1440 / Dpi(True)
            End Get
        End Property

        Public ReadOnly Property TwipsPerPixelY() As Single
            Get
                Return 1440 / Dpi(False)
            End Get
        End Property

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X * Dpi(True) / 1440
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y * Dpi(False) / 1440
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * 1440 / Dpi(True)
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * 1440 / Dpi(False)
        End Function
    End Module

    ' Lists the machine's drives; Drive selects one by its name.
    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each d As DriveInfo In DriveInfo.GetDrives()
                Items.Add(d.Name)
            Next
            If Items.Count > 0 Then SelectedIndex = 0
        End Sub

        Public Property Drive() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                If value = "" Then Exit Property
                For i As Integer = 0 To Items.Count - 1
                    If CStr(Items(i)).StartsWith(value, StringComparison.OrdinalIgnoreCase) Then
                        SelectedIndex = i
                        Exit Property
                    End If
                Next
                Throw New IOException("Device unavailable: " & value)
            End Set
        End Property
    End Class

    ' Lists the folders of Path; opening one (double click) makes it the new Path.
    Public Class DirListBox
        Inherits ListBox

        Private mPath As String = Directory.GetCurrentDirectory()
        Public Event Change As EventHandler

        Public Sub New()
            Fill()
        End Sub

        ' Paths are given in the Windows form that the callers cut at "\"; either form is taken.
        Public Property Path() As String
            Get
                Return mPath.Replace(IO.Path.DirectorySeparatorChar, "\"c)
            End Get
            Set(ByVal value As String)
                Dim full As String = IO.Path.GetFullPath(value.Replace("\"c, IO.Path.DirectorySeparatorChar))
                If Not Directory.Exists(full) Then Throw New DirectoryNotFoundException("Path not found: " & value)
                If full = mPath Then Exit Property
                mPath = full
                Fill()
                RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub Fill()
            Items.Clear()
            Dim parent As DirectoryInfo = Directory.GetParent(mPath)
            ' The list holds ".." and the subfolder names only, unlike the VB6 DirListBox, which
            ' shows each folder from the drive's root down to Path.
            If parent IsNot Nothing Then Items.Add("..")
            Dim subDirs As String() = Directory.GetDirectories(mPath)
            Array.Sort(subDirs, StringComparer.OrdinalIgnoreCase)
            For Each d As String In subDirs
                Items.Add(IO.Path.GetFileName(d))
            Next
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If SelectedIndex < 0 Then Exit Sub
            Dim item As String = CStr(SelectedItem)
            Path = If(item = "..", Directory.GetParent(mPath).FullName, IO.Path.Combine(mPath, item))
        End Sub
    End Class

    ' Lists the files of Path that match Pattern (several patterns separated by ";").
    Public Class FileListBox
        Inherits ListBox

        Private mPath As String = Directory.GetCurrentDirectory()
        Private mPattern As String = "*.*"
        Public Property Archive As Boolean = True
        Public Property Hidden As Boolean
        Public Property Normal As Boolean = True
        Public Property [ReadOnly] As Boolean = True
        Public Property System As Boolean

        Public Property Path() As String
            Get
                Return mPath.Replace(IO.Path.DirectorySeparatorChar, "\"c)
            End Get
            Set(ByVal value As String)
                mPath = IO.Path.GetFullPath(value.Replace("\"c, IO.Path.DirectorySeparatorChar))
                Fill()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return mPattern
            End Get
            Set(ByVal value As String)
                mPattern = value
                Fill()
            End Set
        End Property

        Private Sub Fill()
            Items.Clear()
            If Not Directory.Exists(mPath) Then Exit Sub
            Dim names As New Collections.Generic.List(Of String)
            For Each p As String In mPattern.Split(";"c)
                For Each f As String In Directory.GetFiles(mPath, p.Trim())
                    ' Only the Hidden flag is tested here. Archive, Normal, ReadOnly and System
                    ' filter nothing in this stub, so system files are listed even with System
                    ' left False, unlike the VB6 FileListBox, whose attribute flags choose which
                    ' files appear.
                    If (File.GetAttributes(f) And FileAttributes.Hidden) = 0 OrElse Hidden Then names.Add(IO.Path.GetFileName(f))
                Next
            Next
            names.Sort(StringComparer.OrdinalIgnoreCase)
            For Each n As String In names
                Items.Add(n)
            Next
        End Sub
    End Class
End Namespace
