''' <summary>
''' Holds the shared constants that the wizard code imports. These cover wizard modes, project
''' kinds, form-position codes, bit-flag sets for view-listener requirements and command enabling
''' conditions, and sequential command types. They also include wizard step numbers, control
''' identifiers for the wizard form, template file names, error numbers offset from one base, and
''' message numbers. Several sets reuse the same small integers, so a value has meaning only
''' together with the set it was taken from. The closing block binds alias names to these constants,
''' so changing a base constant carries through to every alias defined from it.
''' </summary>
Module cwConsts

    ' Constants for frmCmdWizard

    Public Const mwCreateProject As Short = 0
    ''' <summary>
    ''' Wizard modes run from 0 to 3, starting at mwCreateProject. CREATINGPROJECT, EDITCOMMAND,
    ''' DELETECOMMAND and ADDCOMMAND at the end of the module are the same four values under other
    ''' names.
    ''' </summary>
    Public Const mwEditCommandSet As Short = 1
    Public Const mwDeleteCommand As Short = 2
    Public Const mwAddCommand As Short = 3

    ' Command Definitions.
    Public Const mwNoProjectType As Short = -1
    ''' <summary>
    ''' These two values also back the ProjectType enum and the aliases VB_PROJECT, PROJECT_VB and
    ''' SLN_PROJECT. mwNoProjectType (-1) has no enum member.
    ''' </summary>
    Public Const mwVBProject As Short = 0
    Public Const mwVCProject As Short = 1

    ''' <summary>
    ''' Form-position codes form the range 0 to 3, the range named by MSG_FORMPOS0TO3.
    ''' </summary>
    Public Const mwFormNotShown As Short = 0
    Public Const mwFormScreenCentered As Short = 1
    Public Const mwFormAppCentered As Short = 2
    Public Const mwFormCmdControlled As Short = 3

    ''' <summary>
    ''' Apart from the zero value, each requirement is a single bit, so several combine with Or and
    ''' are tested with And. For example, mwListenToActiveMapView Or mwTellMeAboutNewMapViews gives
    ''' 2 + 16 = 18. Then 18 And mwListenToAllMapViews is 0, so that requirement is absent.
    ''' </summary>
    Public Const mwNoViewListenerRequirements As Short = 0
    Public Const mwHasCustomStartupRequirements As Short = 1
    Public Const mwListenToActiveMapView As Short = 2
    Public Const mwListenToAllMapViewOnActiveDocument As Short = 4
    Public Const mwListenToAllMapViews As Short = 8
    Public Const mwTellMeAboutNewMapViews As Short = 16

    ' Enumerates the cmd types
    Public Const mwNotAMapViewListener As Short = 0
    ''' <summary>
    ''' Command types are sequential codes, not bits, so a command holds exactly one of them.
    ''' Combining them with Or gives another member's value: mwTrackerCommand Or mwSelectionCommand
    ''' is 1 Or 2 = 3, which is mwPlacementCommand.
    ''' </summary>
    Public Const mwTrackerCommand As Short = 1
    Public Const mwSelectionCommand As Short = 2
    Public Const mwPlacementCommand As Short = 3
    Public Const mwEditCommand As Short = 4
    Public Const mwViewChangeCommand As Short = 5
    Public Const mwDefineSubviewCommand As Short = 6

    ' Enumerates the command enabling conditions
    Public Const mwNoCommandsEnablingConditions As Short = 0
    ''' <summary>
    ''' Each enabling condition is a separate power of two, so any set of them fits in one mask. For
    ''' example, mwGeoWorkSpaceIsOpen Or mwMapViewIsActive is 2048 + 65536 = 67584, and And with a
    ''' single flag shows whether that flag is present.
    ''' </summary>
    Public Const mwCustomEnableCondition As Short = 1
    Public Const mwDataViewIsActive As Short = 2
    Public Const mwDataViewOneColumnSelected As Short = 4
    Public Const mwDataViewColumnsSelected As Short = 8
    Public Const mwDataViewOneRowSelected As Short = 16
    Public Const mwDataViewRowsSelected As Short = 32
    Public Const mwDataViewOneCellSelected As Short = 64
    Public Const mwDataViewCellsSelected As Short = 128
    Public Const mwDataViewColumnTypeIsNumber As Short = 256
    Public Const mwDataViewColumnTypeIsHypertext As Short = 512
    Public Const mwDataViewRowBeingEdited As Short = 1024
    Public Const mwGeoWorkSpaceIsOpen As Short = 2048
    Public Const mwOneOrMoreQueriesExist As Short = 4096
    Public Const mwOneOrMoreConnectionsExist As Short = 8192
    Public Const mwReadableConnectionsExist As Short = 16384
    ''' <summary>
    ''' Declarations switch from Short to Integer at 32768 because Short stops at 32767. An Or that
    ''' mixes the two widens to Integer, so a mask built from this set needs an Integer variable.
    ''' </summary>
    Public Const mwWritableConnectionsExist As Integer = 32768
    Public Const mwMapViewIsActive As Integer = 65536
    Public Const mwDataViewOrMapViewIsActive As Integer = 131072
    Public Const mwSelectSetCountIsOne As Integer = 262144
    Public Const mwSelectSetCountIsOneOrMore As Integer = 524288
    Public Const mwSelectSetHasGeometryFeature As Integer = 1048576
    Public Const mwSelectSetHasRaster As Integer = 2097152
    Public Const mwSelectSetHasRecords As Integer = 4194304
    Public Const mwSelectSetHasNonRaster As Integer = 8388608
    ''' <summary>
    ''' No condition uses 16777216 (2 to the 24th); the values go straight from 2 to the 23rd to 2
    ''' to the 25th.
    ''' </summary>
    Public Const mwSelectSetDeleteEnabled As Integer = 33554432
    Public Const mwDataViewHasRows As Integer = 67108864
    Public Const mwDataViewHasColumns As Integer = 134217728
    Public Const mwDataViewUpdateable As Integer = 268435456
    Public Const mwTwoOrMoreConnectionsExist As Integer = 536870912
    ''' <summary>
    ''' This is 2 to the 30th, the highest bit a positive Integer can hold, so 16777216 is the only
    ''' free bit left below it.
    ''' </summary>
    Public Const mwLegendIsVisible As Integer = 1073741824

    ' Enumerates command type
    Public Const mwCommandNoType As Short = -1
    ''' <summary>
    ''' mwCommandNoType (-1) is also exposed as COMMAND_TYPE_UNDEFINED at the end of the module.
    ''' </summary>
    Public Const mwCommandWizardLike As Short = 0
    Public Const mwCommandRemainsRunning As Short = 1

    ' Enumerates controller names
    Public Const mwCommandControlName As String = "igCommand1"
    Public Const mwMouseControlName As String = "igMouse1"

    ' Enumerates application names
    Public Const mwAppName As String = "GeoMedia Command Wizard"
    Public Const mwMaxProgID As Short = 39

    ' Error checking constants
    Public Const mwNone As Short = 0
    ''' <summary>
    ''' These three form one set, 0 to 2. mwNone and mwCustom also back BitmapResourceTypeConstants
    ''' and RES_CUSTOM.
    ''' </summary>
    Public Const mwCustom As Short = 1
    Public Const mwDefault As Short = 2
    ''' <summary>
    ''' The name checks below form a second set, 0 to 4, that overlaps the first, so
    ''' mwCompletelyBlank equals mwNone. Compare a result only against constants from the set it
    ''' came from.
    ''' </summary>
    Public Const mwCompletelyBlank As Short = 0
    Public Const mwTooManyChars As Short = 1
    Public Const mwHasSpaces As Short = 2
    Public Const mwHasPunctuation As Short = 3
    Public Const mwFirstCharIsDigit As Short = 4

    'step in wizard form
    Public Const mwIntroStep As Short = 1
    ''' <summary>
    ''' Steps count from 1, not 0, and mwTotalSteps equals the highest step number, 9.
    ''' </summary>
    Public Const mwProjectNameStep As Short = 2
    Public Const mwCommandNameStep As Short = 3
    Public Const mwToolBarBitmapStep As Short = 4
    Public Const mwCustomBitmapStep As Short = 5
    Public Const mwFormNameStep As Short = 5
    Public Const mwCommandClassificationStep As Short = 4
    Public Const mwViewListener As Short = 6
    Public Const mwViewListenerRequirements As Short = 7
    Public Const mwViewListenerCommandType As Short = 8
    Public Const mwEnablingConditionsStep As Short = 9
    Public Const mwTotalSteps As Short = 9

    '-------------------------------------------------------
    Public Const mwERRORBASE As Short = 22500

    ''' <summary>
    ''' Error numbers are mwERRORBASE plus an offset, giving 22500 to 22512. Only this first one is
    ''' declared Short, which 22500 fits; the rest are Integer. For example,
    ''' MW_E_VBINSTNOTINITIALIZED is 22500 + 12 = 22512.
    ''' </summary>
    Public Const MW_E_LOCATERESCOMPILER As Short = mwERRORBASE
    Public Const MW_E_RESCOMPILERNOTCOMPLETE As Integer = mwERRORBASE + 1
    Public Const MW_E_BITMAPNOTLOCATED As Integer = mwERRORBASE + 2
    Public Const MW_E_INVALIDFORMPOSITION As Integer = mwERRORBASE + 3

    Public Const MW_E_INVALIDPATHINREG As Integer = mwERRORBASE + 4
    Public Const MW_E_COULDNOTGETTEMPFILE As Integer = mwERRORBASE + 5

    ''' <summary>
    ''' Offsets 6 to 11 give one not-initialized error each for the wizard, general, class, form,
    ''' module and bitmap objects, and offset 12 covers the host instance.
    ''' </summary>
    Public Const MW_E_COMMANDWIZARDNOTINITIALIZED As Integer = mwERRORBASE + 6
    Public Const MW_E_GENMGRNOTINITIALIZED As Integer = mwERRORBASE + 7
    Public Const MW_E_CLASSMGRNOTINITIALIZED As Integer = mwERRORBASE + 8
    Public Const MW_E_FORMMGRNOTINITIALIZED As Integer = mwERRORBASE + 9
    Public Const MW_E_MODULEMGRNOTINITIALIZED As Integer = mwERRORBASE + 10
    Public Const MW_E_BITMAPMGRNOTINITIALIZED As Integer = mwERRORBASE + 11
    Public Const MW_E_VBINSTNOTINITIALIZED As Integer = mwERRORBASE + 12

    ' String constants
    Public Const mwBitMapManagerObject As String = "Bitmap Manager Object"
    Public Const mwFormManagerObject As String = "Form Manager Object"
    Public Const mwPrefsManagerObject As String = "Preferences Manager Object"
    Public Const mwCommandWizard As String = "Command Wizard"
    Public Const mwClassManagerObject As String = "Class Manager Object"
    Public Const mwGenManagerObject As String = "General Manager Object"
    Public Const mwModuleManagerObject As String = "Module Manager Object"
    Public Const mwFormWizardObject As String = "Form Wizard Object"

    'Command Types For frmcmdwizard
    Public Const HelpButton As Short = 10
    ''' <summary>
    ''' Control identifiers step by 10 from 10 to 450. The step identifiers below run from 500 to
    ''' 610, and the edit and delete ones from 630 to 690. The three ranges never overlap, and 620
    ''' is unused.
    ''' </summary>
    Public Const CancelButton As Short = 20
    Public Const BackButton As Short = 30
    Public Const NextButton As Short = 40
    Public Const FinishButton As Short = 50
    Public Const CreateNewProject As Short = 60
    Public Const EditCommandSet As Short = 70
    Public Const DeleteCommandSet As Short = 80
    Public Const ProjectName As Short = 90
    Public Const ProjectLocation As Short = 100
    Public Const NewSubdirectoryName As Short = 110
    Public Const ProjectDrives As Short = 120
    Public Const CommandName As Short = 130
    Public Const CommandDescription As Short = 140
    Public Const CommandToolTip As Short = 150
    Public Const AddCustomBitmap As Short = 160
    Public Const AddDefaultBitmap As Short = 170
    Public Const DoNotAddAnyBitmap As Short = 180
    Public Const BitmapName As Short = 190
    Public Const BitmapFiles As Short = 200
    Public Const BitmapDirectories As Short = 210
    Public Const BitmapDrives As Short = 220
    Public Const ModalCommandsTip As Short = 230
    Public Const ModelessCommandsTip As Short = 240
    Public Const ChooseFormNameNotRequireForm As Short = 250
    Public Const ChooseFormNameTextTip As Short = 260
    Public Const ChooseFormPositionNeverShown As Short = 270
    Public Const ChooseFormPositionCenteredApplication As Short = 280
    Public Const ChooseFormPositionCenteredScreen As Short = 290
    Public Const ChooseFormPositionDesigned As Short = 300
    Public Const MapViewListenerTip As Short = 310
    Public Const CustomStartupRequirements As Short = 320
    Public Const ListenToActiveMapView As Short = 330
    Public Const ListentoAllMapViews As Short = 340
    Public Const TellMeAboutNewViews As Short = 350
    Public Const SelectionCommandTip As Short = 360
    Public Const PlacementCommandTip As Short = 370
    Public Const EditCommandTip As Short = 380
    Public Const ViewChangeCommandTip As Short = 390
    Public Const DefineSubviewCommandTip As Short = 400
    Public Const TrackerCommandTip As Short = 410
    Public Const EnablingConditionsOpenTip As Short = 420
    Public Const EnablingConditionsClosedTip As Short = 430
    Public Const CompleteAddCommandDisplayTip As Short = 440
    Public Const VBOnlineTip As Short = 450

    'Command Types For de-emphasizing step
    Public Const introduction As Short = 500
    ''' <summary>
    ''' Together with introduction, this block holds 12 values, 500 to 610 in steps of 10, with
    ''' wizardcomplete last.
    ''' </summary>
    Public Const chooseprojectlocation As Short = 510
    Public Const choosecommandname As Short = 520
    Public Const addtoolbarbitmap As Short = 530
    Public Const choosecustombitmap As Short = 540
    Public Const commandclassification As Short = 550
    Public Const chooseformname As Short = 560
    Public Const ViewListener As Short = 570
    Public Const ViewListenerRequirements As Short = 580
    Public Const ViewListenerCommandType As Short = 590
    Public Const CommandsEnablingConditions As Short = 600
    Public Const wizardcomplete As Short = 610

    'Delete command and edit Command 
    Public Const CommandNameEditTip As Short = 630
    Public Const CommandDescriptionEditTip As Short = 640
    Public Const CommandToolTipEditTip As Short = 650
    Public Const CommandNameDeleteTip As Short = 660
    Public Const DeleteFinishButton As Short = 670
    Public Const AddCommandSet As Short = 680
    Public Const CompleteCreateEditCommandDisplayTip As Short = 690

    ''' <summary>
    ''' The gs names are VB template files and the cs names are C# template files. Both resource
    ''' names are the same string, MainForm.resX, and csVBPROJUSER_NAME holds the .csproj.user file
    ''' name.
    ''' </summary>
    Public Const gsPROJECT_NAME As String = "GEOMEDIACOMMAND.vbproj"
    Public Const gsCLASS_NAME As String = "TemplateCmdSvr.vb"
    Public Const gsMODULE_NAME As String = "MainModule.vb"
    Public Const gsFORM_NAME As String = "MainForm.vb"
    Public Const gsFORMDESIGN_NAME As String = "MainForm.Designer.vb"
    Public Const csFORMDESIGN_NAME As String = "MainForm.Designer.cs"
    Public Const gsASSEM_NAME As String = "AssemblyInfo.vb"
    Public Const gsRESX_NAME As String = "MainForm.resX"
    Public Const gsVBPROJUSER_NAME As String = "GEOMEDIACOMMAND.vbproj.user"
    Public Const csPROJECT_NAME As String = "GEOMEDIACOMMAND.csproj"
    Public Const csCLASS_NAME As String = "TemplateCmdSvr.cs"
    Public Const csMODULE_NAME As String = "MainModule.cs"
    Public Const csFORM_NAME As String = "MainForm.cs"
    Public Const csASSEM_NAME As String = "AssemblyInfo.cs"
    Public Const csRESX_NAME As String = "MainForm.resX"
    Public Const csVBPROJUSER_NAME As String = "GEOMEDIACOMMAND.csproj.user"

    'Message Constants
    Public Const MSG_E_CLASSMGRNOTINITIALIZED As Short = 1
    ''' <summary>
    ''' Message numbers are a separate range from the MW_E error numbers. MSG_E_GENMGRNOTINITIALIZED
    ''' is 5, whereas MW_E_GENMGRNOTINITIALIZED is 22507, so the two kinds cannot stand in for each
    ''' other.
    ''' </summary>
    Public Const MSG_E_MODULEMGRNOTINITIALIZED As Short = 2
    Public Const MSG_E_FORMMGRNOTINITIALIZED As Short = 3
    Public Const MSG_E_BITMAPMGRNOTINITIALIZED As Short = 4
    Public Const MSG_E_GENMGRNOTINITIALIZED As Short = 5
    Public Const MSG_E_COMMANDWIZARDNOTINITIALIZED As Short = 6
    Public Const MSG_E_CANNOTGETPROPERTY As Short = 7
    Public Const MSG_VIEWLISTENERFEATURES As Short = 8
    Public Const MSG_NOTMAPVIEWLISTENER As Short = 9
    Public Const MSG_E_SEARCHPATHREGISTRY As Short = 10
    Public Const MSG_E_FINDPROJECTFILE As Short = 11
    Public Const MSG_E_ERROR As Short = 12
    Public Const MSG_E_RETRIEVEPROJDESCANDTOOLTIP As Short = 13
    Public Const MSG_E_INVALIDPROGID As Short = 14
    Public Const MSG_CHOOSEBITMAP As Short = 15
    Public Const MSG_ENTERCMDNAMEDESCTT As Short = 16
    Public Const MSG_CHOOSECOMMAND As Short = 17
    Public Const MSG_SELECTCOMMAND As Short = 18
    Public Const MSG_CONFIRMDELETE As Short = 19
    Public Const MSG_ENTERCMDDESC As Short = 20
    Public Const MSG_CORRECTANDRECOMPILE As Short = 21
    Public Const MSG_ENTERTOOLTIP As Short = 22
    Public Const MSG_GEOMEDIACOMMAND As Short = 23
    Public Const MSG_CHOOSENEWCMDNAME As Short = 24
    Public Const MSG_PROJANDCMDUNIQUE As Short = 25
    Public Const MSG_CMDEXISTS As Short = 26
    Public Const MSG_REUSEPROJANDCMD As Short = 27
    Public Const MSG_PROJANDCMDNOTBLANK As Short = 28
    Public Const MSG_RETURNANDCHOOSE As Short = 29
    Public Const MSG_PROJANDCMDNOSPACE As Short = 30
    Public Const MSG_PROJANDCMDNOPUNC As Short = 31
    Public Const MSG_PROJNOSTARTDIGIT As Short = 32
    Public Const MSG_LENGTHPROJANDCMDTOOLONG As Short = 33
    Public Const MSG_OVERWRITECMD As Short = 34
    Public Const MSG_CANNOTFINDREGCMD As Short = 35
    Public Const MSG_E_SEARCHREGCMD As Short = 36
    Public Const MSG_SOURCEDIRNOTEXIST As Short = 37
    Public Const MSG_CANNOTFINDPROJDIR As Short = 38
    Public Const MSG_RECOMPILETOFIXREG As Short = 39
    ''' <summary>
    ''' The numbering skips 40 here; 115 and 195 are also unassigned further down.
    ''' </summary>
    Public Const MSG_CHOOSEVIEWCMDTYPE As Short = 41
    Public Const MSG_FILENOTFOUND As Short = 42
    Public Const MSG_CHOOSEBMP As Short = 43
    Public Const MSG_RESOURCEFILESBUILT As Short = 44
    Public Const MSG_RESOURCEFILEEXISTS As Short = 45
    Public Const MSG_OVERWRITERESOURCE As Short = 46
    Public Const MSG_UNABLEDISPFAQ As Short = 47
    Public Const MSG_CANNOTREGCMDGM As Short = 48
    Public Const MSG_CMDADDEDGMCMDSET As Short = 49
    Public Const MSG_NEWPROJCREATED As Short = 50
    Public Const MSG_PROJOPENED As Short = 51
    Public Const MSG_CURRPROJCHANGED As Short = 52
    Public Const MSG_SAVECURRPROJ As Short = 53
    Public Const MSG_CMDUPDATEGMCMDSET As Short = 54
    Public Const MSG_PROJRECOMPILETOCHANGE As Short = 55
    Public Const MSG_CHOOSEFORMNAME As Short = 56
    Public Const MSG_FORMALREADYEXIST As Short = 57
    Public Const MSG_FORMNAMEEXISTSPROJ As Short = 58
    Public Const MSG_CHOOSEDIFFERENTFORMNAME As Short = 59
    Public Const MSG_CHOOSEFORMPOSITION As Short = 60
    Public Const MSG_CHOOSEPROJTYPE As Short = 61
    Public Const MSG_CHOOSEOPTION As Short = 62
    Public Const MSG_CHOOSECMDCLASSIFICATION As Short = 63
    Public Const MSG_CHOOSEPROJNAME As Short = 64
    Public Const MSG_CHOOSEPROJLOCATION As Short = 65
    Public Const MSG_INVALIDSUBDIR As Short = 66
    Public Const MSG_KEYINSUBDIRONLY As Short = 67
    Public Const MSG_PROJEXISTS As Short = 68
    Public Const MSG_CHOOSENEWPROJNAME As Short = 69
    Public Const MSG_CANNOTSTARTVBO As Short = 70
    Public Const MSG_CANNOTACCESSDRIVE As Short = 71
    Public Const MSG_DASHSTEP As Short = 72
    Public Const MSG_OF As Short = 73
    Public Const MSG_NEWGMCMDCREATED As Short = 74
    Public Const MSG_GMCMDMODIFIED As Short = 75
    Public Const MSG_ADDGMCMD As Short = 76
    Public Const MSG_CMDINPROJ As Short = 77
    Public Const MSG_NOTEBINSRCDIR As Short = 78
    Public Const MSG_SELECTCMDDEL As Short = 79
    Public Const MSG_SELECTCMDEDIT As Short = 80
    Public Const MSG_INFOINCORRECT As Short = 81
    Public Const MSG_CANNOTDETERMINECMDNAME As Short = 82
    Public Const MSG_FORMNOTSHOWN As Short = 83
    Public Const MSG_FORMCENTERED As Short = 84
    Public Const MSG_FORMATDESIGNLOCATION As Short = 85
    Public Const MSG_FORMNOTREQUIRED As Short = 86
    Public Const MSG_VIEWLISTENERREQFEATURES As Short = 87
    Public Const MSG_CUSTOMSTARTUP As Short = 88
    Public Const MSG_LISTENACTIVEMAP As Short = 89
    Public Const MSG_LISTENALLMAP As Short = 90
    Public Const MSG_LISTENNEWMAP As Short = 91
    Public Const MSG_VIEWLISTENERCMDTYPEFEATURES As Short = 92
    Public Const MSG_SELCMD As Short = 93
    Public Const MSG_PLACECMD As Short = 94
    Public Const MSG_EDITCMD As Short = 95
    Public Const MSG_VIEWCHANGECMD As Short = 96
    Public Const MSG_DEFINESUBVIEWCMD As Short = 97
    Public Const MSG_TRACKERCMD As Short = 98
    Public Const MSG_BMPNOTDEFINED As Short = 99
    Public Const MSG_CMDENABLECONDITION As Short = 100
    Public Const MSG_NOENABLECONDITIONS As Short = 101
    Public Const MSG_CANNOTREMOVEDIR As Short = 102
    Public Const MSG_UPDATEGMMODAL As Short = 103
    Public Const MSG_DESCRIPTION As Short = 104
    Public Const MSG_TOOLTIP As Short = 105
    Public Const MSG_PROJECTLOCATION As Short = 106
    Public Const MSG_ADDGMMODAL As Short = 107
    Public Const MSG_CREATEGMMODAL As Short = 108
    Public Const MSG_8SPACEPLUS As Short = 109
    Public Const MSG_CREATEGMMODELESS As Short = 110
    Public Const MSG_ADDGMMODELESS As Short = 111
    Public Const MSG_UPDATEGMMODELESS As Short = 112
    Public Const MSG_CANNOTRETRIEVEDESCANDTT As Short = 113
    Public Const MSG_CANNOTOPENREAD As Short = 114

    Public Const MSG_PROJNOCLASS As Short = 116
    Public Const MSG_CANNOTCONTINUE As Short = 117
    Public Const MSG_FILEEXISTS As Short = 118
    Public Const MSG_ENTERNEWFILE As Short = 119
    Public Const MSG_CANNOTFINDPATHVB As Short = 120
    Public Const MSG_CANNOTFINDRC As Short = 121
    Public Const MSG_CANNOTSTARTRC As Short = 122
    Public Const MSG_CANNOTWAITRC As Short = 123
    Public Const MSG_CANNOTDETRCFINISH As Short = 124
    Public Const MSG_E_INVOKERC As Short = 125
    Public Const MSG_E_FROMRC As Short = 126
    Public Const MSG_CANNOTCOPYRES As Short = 127
    Public Const MSG_CANNOTCOPYBMP As Short = 128
    Public Const MSG_CANNOTOPENRESWRITE As Short = 129
    Public Const MSG_CANNOTCLOSERES As Short = 130
    Public Const MSG_CANNOTADDBMP As Short = 131
    Public Const MSG_CANNOTCOPYDEFBMP As Short = 132
    Public Const MSG_CANNOTCOMPRES As Short = 133
    Public Const MSG_NOTINSTALLVBTOOLS As Short = 134
    Public Const MSG_COPYVBTOOLS As Short = 135
    Public Const MSG_CANNOTADDDEFBMP As Short = 136
    Public Const MSG_CANNOTLOCATEBMP As Short = 137

    Public Const MSG_CANNOTOPENCLASSWRITE As Short = 138
    Public Const MSG_CANNOTCLOSECLASS As Short = 139
    Public Const MSG_CANNOTOPENCLASSREAD As Short = 140
    Public Const MSG_CANNOTRUNVBVERSION As Short = 141

    ''' <summary>
    ''' MSG_FORMPOS0TO3 (143) is aliased below as LANG_UI_FORMPOS_OUT_OF_RANGE, alongside
    ''' MW_E_INVALIDFORMPOSITION as the error alias.
    ''' </summary>
    Public Const MSG_INVALIDFORMPOS As Short = 142
    Public Const MSG_FORMPOS0TO3 As Short = 143
    Public Const MSG_CANNOTOPENFORMWRITE As Short = 144
    Public Const MSG_CANNOTCLOSEFORM As Short = 145
    Public Const MSG_CANNOTOPENFORMREAD As Short = 146
    Public Const MSG_END1 As Short = 147
    Public Const MSG_CANNOTADDFORMTOPROJ As Short = 148

    Public Const MSG_CANNOTOPENTEMPWRITE As Short = 149
    Public Const MSG_CANNOTCLOSETEMP As Short = 150
    Public Const MSG_CANNOTADDTEMP As Short = 151
    Public Const MSG_CANNOTREMOVETEMP As Short = 152

    Public Const MSG_CANNOTSAVE As Short = 153
    Public Const MSG_ME As Short = 154
    Public Const MSG_CANNOTSETFORMPROPERTY As Short = 155
    Public Const MSG_CANNOTGETVBINST As Short = 156
    Public Const MSG_CANNOTOPENPROJWRITE As Short = 157
    Public Const MSG_CANNOTCLOSEPROJ As Short = 158
    Public Const MSG_CANNOTRELOADPROJ As Short = 159
    Public Const MSG_CANNOTMAKEDLL As Short = 160
    Public Const MSG_CANNOTOPENFILE As Short = 161
    Public Const MSG_NOFREEFILE As Short = 162
    Public Const MSG_CANNOTREADFILE As Short = 163
    Public Const MSG_CANNOTCLOSEFILE As Short = 164
    Public Const MSG_E_COPYTEMPLATE As Short = 165

    Public Const MSG_E_SETFILEATTRIBUTE As Short = 166
    Public Const MSG_CANNOTOPENPROJREAD As Short = 167
    Public Const MSG_CANNOTOPENMODWRITE As Short = 168
    Public Const MSG_CANNOTCLOSEMOD As Short = 169
    Public Const MSG_CANNOTADDMOD As Short = 170

    Public Const MSG_CANNOTQUERYREGCLSID As Short = 171
    Public Const MSG_CANNOTOPENREGKEY As Short = 172
    Public Const MSG_CANNOTFINDPROCSERVER As Short = 173
    Public Const MSG_CANNOTOPENSUBKEY As Short = 174
    Public Const MSG_CHOOSEPROJ As Short = 175
    Public Const MSG_MULTIPLEPROJFOUND As Short = 176
    Public Const MSG_CHOOSEPROJADD As Short = 177
    Public Const MSG_PROJPROCESS As Short = 178
    Public Const MSG_PROJFOUND As Short = 179
    Public Const MSG_CANNOTOPENPROGID As Short = 180
    Public Const MSG_CANNOTOPENMODREAD As Short = 181
    Public Const MSG_CANNOTADDINGRCMDCTRL As Short = 182
    Public Const MSG_CANNOTADDINGRMOUSECTRL As Short = 183
    Public Const MSG_CANNOTOPENWRITE As Short = 184
    Public Const MSG_ERRORMODINI As Short = 185
    Public Const MSG_CHOOSELISTENERPROP As Short = 186
    Public Const MSG_REMOVESPECIALCHAR As Short = 187
    Public Const MSG_FORMCENTERINGRWIN As Short = 188
    Public Const MSG_SELLCBMP As Short = 189
    Public Const MSG_SELLMBMP As Short = 190
    Public Const MSG_SELSCBMP As Short = 191
    Public Const MSG_SELSMBMP As Short = 192
    Public Const MSG_BMPEXT As Short = 193
    Public Const MSG_BMPFILES As Short = 194
    Public Const MSG_BMPOPTION As Short = 196
    Public Const MSG_DEFAULTBMP As Short = 197
    Public Const MSG_EXISTINGBMP As Short = 198

    ' Other names of the values above, used by the pages and managers.
    Public Const CREATINGPROJECT As Short = mwCreateProject, EDITCOMMAND As Short = mwEditCommandSet, DELETECOMMAND As Short = mwDeleteCommand, ADDCOMMAND As Short = mwAddCommand
    ''' <summary>
    ''' VB_PROJECT and PROJECT_VB are both 0 and SLN_PROJECT is 1, matching ProjectType.VBProject
    ''' and VCProject. RES_CUSTOM is 1 and COMMAND_TYPE_UNDEFINED is -1.
    ''' </summary>
    Public Const VB_PROJECT As Short = mwVBProject, PROJECT_VB As Short = mwVBProject, SLN_PROJECT As Short = mwVCProject, RES_CUSTOM As Short = mwCustom, COMMAND_TYPE_UNDEFINED As Short = mwCommandNoType
    ''' <summary>
    ''' An Enum without an As clause is Integer-based, so these members are Integer even though the
    ''' constants behind them are Short.
    ''' </summary>
    Public Enum ProjectType : VBProject = mwVBProject : VCProject = mwVCProject : End Enum
    ''' <summary>
    ''' Only mwNone (0) and mwCustom (1) have members here. mwDefault (2) has none, so converting 2
    ''' to this enum gives a value with no name.
    ''' </summary>
    Public Enum BitmapResourceTypeConstants : wizStandardCommandButtonBitmap = mwNone : wizCustomCommandButtonBitmap = mwCustom : End Enum
    Public Const FORMPOS_SCREEN_CENTER As Short = mwFormNotShown, FORMPOS_WINDOW_CENTER As Short = mwFormCmdControlled, FORMPOS_MANUAL_DEFINED As Short = mwFormCmdControlled
    ''' <summary>
    ''' These resolve to 22503, 22506, 22507 and 22508, in the order written.
    ''' </summary>
    Public Const ERR_FORMMGR_LOG_FORMPOS_OUT_OF_RANGE As Integer = MW_E_INVALIDFORMPOSITION, ERR_FORMMGR_WIZ_OBJ_MISSING As Integer = MW_E_COMMANDWIZARDNOTINITIALIZED, ERR_FORMMGR_GEN_MGR_MISSING As Integer = MW_E_GENMGRNOTINITIALIZED, ERR_FORMMGR_CLASS_MGR_MISSING As Integer = MW_E_CLASSMGRNOTINITIALIZED
    ''' <summary>
    ''' These resolve to message numbers 5, 1, 6 and 143, in the order written.
    ''' </summary>
    Public Const LANG_UI_GENMGR_MISSING As Short = MSG_E_GENMGRNOTINITIALIZED, LANG_UI_CLASSMGR_MISSING As Short = MSG_E_CLASSMGRNOTINITIALIZED, LANG_UI_WIZOBJ_MISSING As Short = MSG_E_COMMANDWIZARDNOTINITIALIZED, LANG_UI_FORMPOS_OUT_OF_RANGE As Short = MSG_FORMPOS0TO3
    ''' <summary>
    ''' These resolve to message numbers 144, 145, 146 and 147, in the order written.
    ''' </summary>
    Public Const LANG_UI_BEGIN_FILE_WRITE As Short = MSG_CANNOTOPENFORMWRITE, LANG_UI_END_FILE_WRITE As Short = MSG_CANNOTCLOSEFORM, LANG_UI_BEGIN_FILE_READ As Short = MSG_CANNOTOPENFORMREAD, LANG_UI_END_FILE_READ As Short = MSG_END1

End Module
