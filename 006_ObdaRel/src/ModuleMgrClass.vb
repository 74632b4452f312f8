' Manages one generated source module. It takes the class, general and form managers from a wizard
' object, derives the module name and file paths from the class name, and moves the file's lines
' between disk and the shared gFileArray buffer. InitializeObjects must run first, because the
' ModuleName setter reads the class and general managers. ReadModule fills gFileArray from
' CompleteFilename, and WriteModule writes it back.
Imports Microsoft.VisualBasic.Compatibility.VB6

<System.Runtime.InteropServices.ProgId("ProjectName.ModuleMgrClass")> _
Public Class ModuleMgrClass
	Private m_szModulename As String
	Private m_szModuleFilename As String
	Private m_szCompleteFilename As String
	
	'Other Mgr Objects
	Private mobjClassMgr As ClassMgrClass
	Public mobjGenMgr As GeneralMgrClass
	Private mobjFormMgr As FormMgrClass

	Private Sub Class_Initialize_Renamed()
		
		'initialize the Module name
		m_szModulename = ""
		
	End Sub


	Public Sub New()
		MyBase.New()
		Class_Initialize_Renamed()
	End Sub


	''' <summary>
	''' Each missing manager raises its own error number under On Error Resume Next, and the sub
	''' then exits, leaving the later managers unset.
	''' </summary>
	Public Sub InitializeObjects(ByRef objWizard As Object)
		
		If Not objWizard Is Nothing Then
			If objWizard.ClassMgr Is Nothing = False Then
				mobjClassMgr = objWizard.ClassMgr
			Else
				On Error Resume Next
				Err.Clear()
				Err.Raise(22508, "Module Manager Object", LoadResString(1))
				Exit Sub
			End If
			If objWizard.GenMgr Is Nothing = False Then
				mobjGenMgr = objWizard.GenMgr
			Else
				On Error Resume Next
				Err.Clear()
				Err.Raise(22507, "Module Manager Object", LoadResString(5))
				Exit Sub
			End If
			If objWizard.FormMgr Is Nothing = False Then
				mobjFormMgr = objWizard.FormMgr
			Else
				On Error Resume Next
				Err.Clear()
				Err.Raise(22509, "Module Manager Object", LoadResString(3))
				Exit Sub
			End If
		Else
			On Error Resume Next
			Err.Clear()
			Err.Raise(22506, "Module Manager Object", LoadResString(6))
			Exit Sub
		End If
		
		On Error GoTo ERR_HANDLER
		
		' Setting ModuleName also sets ModuleFilename and CompleteFilename.
		ModuleName = mobjClassMgr.Classname
		
		Exit Sub
		
ERR_HANDLER: 
		DisplayErrorMessage(ErrorToString(), Nothing, Nothing, Nothing) 'just displays the error... but no need to terminate here
		
	End Sub
	
	Public Sub WriteModule()
		
		On Error GoTo ERR_HANDLER
		
		Dim i, filenum As Short
		
		filenum = FreeFile ' Get unused file number.
		Dim szTemp As String
		szTemp = LoadResString(168)
		
		FileOpen(filenum, m_szCompleteFilename, OpenMode.Output) ' Create file name.
		
		
		' Writes every slot from 0 to the array's upper bound.
		For i = 0 To UBound(gFileArray)
			PrintLine(filenum, gFileArray(i))
		Next 
		
		' Once all lines are written, any later error is reported with the message for the close
		' step instead.
		szTemp = LoadResString(169)
		
		FileClose(filenum)
		
		Exit Sub
ERR_HANDLER: 
		DisplayErrorMessage(ErrorToString(), szTemp, Nothing, Nothing)
		If filenum <> 0 Then FileClose(filenum)
		
	End Sub
	
	Public Sub ReadModule()
		
		Dim iCounter As Short
		
		' The buffer starts with 51 slots, indexed 0 to 50.
		ReDim gFileArray(50)
		
		On Error GoTo ERR_HANDLER
		
		Dim filenum As Short
		Dim szTemp As String
		
		filenum = FreeFile ' Get unused file number.
		szTemp = LoadResString(181)
		
		FileOpen(filenum, m_szCompleteFilename, OpenMode.Input)
		
		Do While Not EOF(filenum)
			Dim Tmp As String
			Tmp = LineInput(filenum)
			gFileArray(iCounter) = Tmp
			iCounter = iCounter + 1
			' Grows the buffer by 50 just before it fills. With a bound of 50, after 48 lines
			' iCounter is 48, and 48 + 2 = 50, so the bound becomes 100.
			If iCounter + 2 = UBound(gFileArray) Then
				ReDim Preserve gFileArray(UBound(gFileArray) + 50)
			End If
		Loop 
		
		szTemp = LoadResString(169)
		
		FileClose(filenum)
		
		Exit Sub
ERR_HANDLER: 
		DisplayErrorMessage(ErrorToString(), szTemp, Nothing, Nothing)
		If filenum <> 0 Then FileClose(filenum)
		
	End Sub
	
	Public Sub ModifyModule()
		' The name goes to AdjustAttributeName only when a project is being created.
		If mobjGenMgr.WizardPurpose = CREATINGPROJECT Then
			AdjustAttributeName(ModuleName)
		End If
	End Sub
	
	Public Property ModuleName() As String
		Get
			
			ModuleName = m_szModulename
			
		End Get
		Set(ByVal Value As String)
			
			m_szModulename = Value
			
			' The comparison ignores case, so a name such as "Order" against a class named "ORDER"
			' becomes "Order1".
			If UCase(m_szModulename) = UCase(mobjClassMgr.Classname) Then
				m_szModulename = m_szModulename & "1"
			End If
			
			' The extension is .vb for VB projects and .cs otherwise. The full path is the source
			' folder joined directly to the file name, with no separator added.
			If mobjGenMgr.ProjectType = VB_PROJECT Then
				ModuleFilename = m_szModulename & ".vb"
			Else
				ModuleFilename = m_szModulename & ".cs"
			End If
			CompleteFilename = mobjGenMgr.CurrentPathSrc & ModuleFilename
			
		End Set
	End Property
	Public Property ModuleFilename() As String
		Get
			
			ModuleFilename = m_szModuleFilename
			
		End Get
		Set(ByVal Value As String)
			
			m_szModuleFilename = Value
			
		End Set
	End Property
	
	Public Property CompleteFilename() As String
		Get
			
			CompleteFilename = m_szCompleteFilename
			
		End Get
		Set(ByVal Value As String)
			
			m_szCompleteFilename = Value
			
		End Set
	End Property
End Class
