#If False Then
Module  TemplateCmdSvr
Attribute VB_Description = "GeoMedia command\\nGeoMedia command"
#End If
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Windows.Forms

' A GeoMedia command: GeoMedia creates it by its ProgID and calls Initialize, CanEnable,
' Activate ... Terminate.
<ComVisible(True), ProgId("GeoMediaCommand.TemplateCmdSvr")> Public Class TemplateCmdSvr

    Private mobjGeoViewListeners As Object   'view listeners handed by GeoMedia
    Private mbIsDone As Boolean

    Private frmMainForm As frmMainForm = New frmMainForm

    'WIZARD MapViewListener
    'Private mcolMapViews As New Collection   'map views this command listens to
    'ENDWIZARD

    'GeoMedia asks a modeless command whether it has finished
    Public ReadOnly Property IsDone() As Boolean
        Get
            IsDone = mbIsDone
        End Get
    End Property

    Public Sub Initialize(ByVal objApplication As Object, ByVal objViewListeners As Object)
        'Save the application objects
        gobjGeoApp = objApplication
        mobjGeoViewListeners = objViewListeners
        mbIsDone = False
    End Sub

    'do not encapsulate in on error resume next block as this method should never fail
    Public Sub Activate()
        'Do what is needed to be active state
        'WIZARD Modeless
        'mbIsDone = False
        'ENDWIZARD
        'WIZARD ModalWithForm
        'WIZARD CenterOnScreen
        'frmMainForm.StartPosition = FormStartPosition.CenterScreen
        'ENDWIZARD
        'WIZARD CenterOnApp
        'frmMainForm.StartPosition = FormStartPosition.CenterParent
        'ENDWIZARD
        'frmMainForm.ShowDialog()
        'ENDWIZARD
        'WIZARD HasForm
        'frmMainForm.Show()
        'ENDWIZARD
    End Sub

    'do not encapsulate in on error resume next block as this method should never fail
    Public Function CanDeactivate(ByVal objViewWindow As Object) As Boolean
        'return False to cancel a deactivation
        CanDeactivate = True
    End Function

    Public Function CanEnable() As Boolean
        'return True when the enabling conditions of the command are met
        CanEnable = True
        'WIZARD CustomEnablingRequirements
        'CanEnable = Not (gobjGeoApp Is Nothing)
        'ENDWIZARD
    End Function

    'do not encapsulate in on error resume next block as this method should never fail
    Public Function CanActivate() As Boolean
        'return False to cancel an activation
        CanActivate = True
        'WIZARD HasCustomStartupRequirements
        'CanActivate = Not (gobjGeoApp Is Nothing)
        'ENDWIZARD
    End Function

    Public Sub Deactivate()
        'Do what is needed when a deactivation occurs
        'WIZARD Modeless
        'mbIsDone = True
        'ENDWIZARD
    End Sub

    'Called for each new view once CanEnable returned True
    Public Sub AddView(ByVal objViewWindow As Object)
        'WIZARD MapViewListener
        'mcolMapViews.Add(objViewWindow)
        'ENDWIZARD
    End Sub

    Public Sub RemoveView(ByVal objViewWindow As Object)
        'WIZARD MapViewListener
        'Dim i As Integer
        'For i = mcolMapViews.Count To 1 Step -1
        '    If mcolMapViews(i) Is objViewWindow Then mcolMapViews.Remove(i)
        'Next i
        'ENDWIZARD
    End Sub

    Public Sub IgnoreEvents(ByVal objViewWindow As Object)
        'Ignore any event based notifications here
    End Sub

    Public Sub RestoreEvents(ByVal objViewWindow As Object)
        'Restart event based notifications suspended with IgnoreEvents
    End Sub

    Public Sub Terminate()
        'release the application objects
        frmMainForm.Dispose()
        gobjGeoApp = Nothing
        mobjGeoViewListeners = Nothing
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Public Function Help() As Boolean
        Help = False
    End Function

    Public Sub NotifyStartModal()
        'Ready the button for the activation of a modal tool
    End Sub

    Public Sub NotifyEndModal()
        'Ready the button for the deactivation of a modal tool
    End Sub
End Class
