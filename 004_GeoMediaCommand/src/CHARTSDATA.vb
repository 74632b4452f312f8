Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports Pelrenor.GeoMedia
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

''' <summary>
''' The host creates this command through COM under this ProgID, so renaming it breaks how the
''' command is found.
''' </summary>
<System.Runtime.InteropServices.ProgIDAttribute("SIGTFC.CHARTSDATA")> Public Class CHARTSDATA
    
    Private mobjGeoViewListeners As Object   'view listeners used to track when frames are removed from a view

    ''' <summary>
    ''' One form instance is created with the command and reused by every Activate call.
    ''' </summary>
    Private frmCHARTSDATA As frmCHARTSDATA = New frmCHARTSDATA
    
    'Sample of a property on the object
    Public ReadOnly Property IsDone() As Boolean
        Get

        End Get
    End Property
    
    ''' <summary>
    ''' This must run before CanEnable or Activate, which read gobjGeoApp without checking it for
    ''' Nothing.
    ''' </summary>
    Public Sub Initialize(ByVal objApplication As Object, ByVal objViewListeners As Object)
        'Save the several application objects
        gobjGeoApp = objApplication
        mobjGeoViewListeners = objViewListeners
    
    End Sub
    
    'do not encapsulate in on error resume next block as this method should never fail
    Public Sub Activate()
        'Do what is needed to be active state 
        
        On Error GoTo ErrBlock
        ' With no connections, Activate returns without showing the form or any message.
        If gobjGeoApp.Document.Connections.Count > 0 Then

            ' The name must match this literal exactly. It repeats the check in CanEnable, so both
            ' must change together.
            If gobjGeoApp.Document.NAME = "ComarquesCat.gws" Then
                frmCHARTSDATA.StartPosition = FormStartPosition.CenterScreen
                ' ShowDialog blocks until the user closes the form.
                frmCHARTSDATA.ShowDialog()
            Else
                MsgBox("Per poder carregar el formulari cal" & vbCrLf & "que estigui carregat el workspace" & vbCrLf & "anomenat ""ComarquesCat.gws""")
                Exit Sub
            End If
        End If
        

setFocus:
        Exit Sub

ErrBlock:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Remove Tables Data", MsgBoxStyle.Information)
        ' Any error only shows a message and then leaves through setFocus, so Activate itself
        ' never throws.
        Resume setFocus


    End Sub
    
    'do not encapsulate in on error resume next block as this method should never fail
    Public Function CanDeactivate(ByVal objViewWindow As Object) As Boolean
        'Do any work to determine whether to cancel a deactivation
        'return False to cancel
        Dim blnAns As Boolean
        ' Always True, so the host can always deactivate the command.
        blnAns = True
        CanDeactivate = blnAns
    End Function
    
    Public Function CanEnable() As Boolean
        'return true or false depending on whether an enabling criterion is met this 
        'method is called when the appropriate task, view and selection are present
        'disable or enable the command button according to the workspace presence
        If gobjGeoApp.Document Is Nothing Then
            CanEnable = False
            Exit Function

        Else
            If gobjGeoApp.Document.Connections.Count > 0 Then
                

                If gobjGeoApp.Document.NAME = "ComarquesCat.gws" Then
                    CanEnable = True
                Else
                    CanEnable = False
                    Exit Function
                End If
                
               
            Else
                CanEnable = False
                Exit Function
            End If
        End If
    End Function
    
    'do not encapsulate in on error resume next block as this method should never fail
    Public Function CanActivate() As Boolean
        'Do any work to determine whether to cancel an activation
        'return False to cancel
        Dim blnAns As Boolean
        blnAns = True
        CanActivate = blnAns
        
    End Function
    
    Public Sub Deactivate()
        'Do what is needed when a deactivation occurs
    End Sub
    
    'This method is called whenever a new view is created, but after this Modules CanEnable method returns True,
    'this method is not called by GeoMedia if either the CanEnable( ) or the Activate( ) methods return False
    Public Sub AddView(ByVal objViewWindow As Object)
        'This is where custom view level initialization can occur.  This cannot occur in the 
        'initialize or activate method as the views cannot be enumerated or opened until the ribbon button is clicked.
    End Sub
    
    Public Sub RemoveView(ByVal objViewWindow As Object)
        'This is where custom view level cleanup would occur

    End Sub
    
    Public Sub IgnoreEvents(ByVal objViewWindow As Object)
        'Ignore any event based notifications here
    End Sub
    
    'this method can be used for view UI customization or to restart event based notifications
    'that were suspended with an IgnoreEvents call
    Public Sub RestoreEvents(ByVal objViewWindow As Object)
        
    End Sub
    
    Public Sub Terminate()
        'release the several application objects
        If Not (gobjGeoApp Is Nothing) Then
            ' Both COM references are released here, and gobjGeoApp is shared with other code.
            Marshal.ReleaseComObject(gobjGeoApp)
        End If
        If Not (mobjGeoViewListeners Is Nothing) Then
            System.Runtime.InteropServices.Marshal.ReleaseComObject(mobjGeoViewListeners)
        End If
        ' Forcing collection and waiting for finalizers frees any remaining COM wrappers now.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
    
    Public Function Help() As Boolean
        Help = False
    End Function
    
    Public Sub NotifyStartModal()
        'Do any work here to ready the button for activation of a modal tool
        
    End Sub
    
    Public Sub NotifyEndModal()
        'Do any work here to ready the button for deactivation of a modal tool
        
    End Sub
End Class
