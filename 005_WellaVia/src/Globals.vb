' Declares shared state and fixed names used across the program. As a Module, each Public field
' here is a single process-wide value that any code can read or write, and nothing here enforces
' locking or an order of first assignment. The record-typed fields (FILE_HEAD, OPTION_FILE,
' TRACE_F and the like) hold one instance each. The other fields hold paths, counts, flags and
' object references, and each starts at its type default. The constants supply file names, caption
' keys, report names and numeric string IDs, and changing a value changes the text or number that
' other code writes or matches. Option Strict Off allows implicit narrowing conversions and late
' binding everywhere in this module.
Option Strict Off
Option Explicit On
Imports WellaVia.Type
''' <summary>
''' Module members are implicitly Shared, so each field exists once for the whole process and is
''' reachable by its bare name from any file in the project. A local variable or parameter with the
''' same name shadows the member inside that procedure, and the member is then reachable only as
''' Globals.name.
''' </summary>
Module Globals
    '===============================================================================
    '       ÉÇÅ[ÉJÉãïœêî
    '===============================================================================
    '----- ùÂÉòÉbÉ_ -----
    Public m_FileHeader As FILE_HEAD
    '----- ÉIÉvÉVÉáÉìêßå‰ -----
    Public m_FilePrintOption As OPTION_FILE
    '----- ÉÜÅ[ÉUÅ[ê›íË -----
    Public m_FileUserPrm As USER_PRM_G
    '----- ÉgÉåÅ[ÉX -----
    Public m_FileTrace As TRACE_F
    '----- äÓíÍÉwÉbÉ_[ -----
    Public m_BaseHeader As HEADER
    '----- écê⁄ -----
    Public m_FileUserCompare As USER_COMPARE_G
    '----- ÉIÉVÉçÉXÉRÅ[Év -----
    Public m_FileOscillo As OSCILLO_F
    '----- ó¶ÇŒ⁄éÊÇËåãâ  -----
    Public m_FileReplacerResult As REPLACER_RESULT_F

    '----- ÇªÇ»ÇÊÇÍ -----
    Public m_strExecModule As String    '----- DWÇ©ÇÁå∆Ç—èoÇµÇ©Å@DWPlus -----
    ''' <summary>
    ''' A 32-bit Integer that starts at 0. Under Option Strict Off a Short field such as m_nRptCnt
    ''' can take this value without a cast, and the narrowing is checked only at run time.
    ''' </summary>
    Public m_nTotal As Integer
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until a ReDim sizes it. Indexing it or
    ''' calling UBound on it before then throws at run time.
    ''' </summary>
    Public m_strBuff() As String
    ''' <summary>
    ''' Typed as Object, so with Option Strict Off its members are bound late. A misspelled or
    ''' absent member fails at run time, not at compile time. m_objDispForm behaves the same way.
    ''' </summary>
    Public m_objWellaVia As Object
    ''' <summary>
    ''' Has the same unallocated start as m_strBuff. A plain ReDim without Preserve also throws away
    ''' any entries already stored.
    ''' </summary>
    Public m_strObjTbl() As String  '----- ÉIÉuÉWÉFÉNÉgÑﬁ -----
    ''' <summary>
    ''' A 16-bit Short holding -32768 to 32767. With default overflow checking, an implicit
    ''' assignment of 40000 from an Integer compiles under Option Strict Off but throws
    ''' OverflowException when it runs.
    ''' </summary>
    Public m_nRptCnt As Short     '----- REPORTÉIÉuÉWÉFÉNÉgêî -----
    ''' <summary>
    ''' The path strings stay Nothing until assigned. Because VB's &amp; treats Nothing as an empty
    ''' string, m_strPathTMP &amp; conFileUser gives just "User.tmp" while the path is unset, and
    ''' that result is a relative name.
    ''' </summary>
    Public m_strPathBIN As String      '----- DWÉoÉCÉiÉääiî[å«ÅiBINÅj -----
    Public m_strPathTMP As String      '----- DWÉeÉìÉvÉåÅ[Égäiî[å« -----
    Public m_strPathHELP As String     '----- DWÉwÉãÉväiî[å« -----
    Public m_strPathDAT As String      '----- DWÉfÅ[É^äiî[å« -----
    ''' <summary>
    ''' Shares the Integer type with conLangIDJpn, so comparing the two needs no conversion.
    ''' </summary>
    Public m_nLangID As Integer
    ''' <summary>
    ''' A 32-bit Integer, like m_nLangID, despite its prefix.
    ''' </summary>
    Public m_lHelpID As Integer
    ''' <summary>
    ''' A Short, which is the same type as the four application ID constants below, so any of them
    ''' can be assigned here exactly.
    ''' </summary>
    Public m_application As Short
    ''' <summary>
    ''' The four IDs are distinct Short values (2, 4, 100 and 1). A new ID must avoid all four if it
    ''' is to be told apart from them.
    ''' </summary>
    Public Const conSigmaIndexerID As Short = 2    '----- îºíË WIN2KÉâÉìÉ^ÉCÉÄÇ≈ÇÕè¨óﬁÇ´ -----
    Public Const conSigmaWinF3ID As Short = 4     '----- îºíË WIN2KÉâÉìÉ^ÉCÉÄÇ≈ÇÕè¨óﬁÇ´ -----
    Public Const conSigmaWinID As Short = 100
    Public Const conDriveWizardID As Short = 1
    ''' <summary>
    ''' A free-form String. Nothing in this module fixes a date format for it, so its text is
    ''' whatever the assigning code writes.
    ''' </summary>
    Public m_strGetDataDate As String
    ''' <summary>
    ''' These four Short display settings start at 0, and no range is checked here. Any code that
    ''' reads them as choices must handle values it does not expect.
    ''' </summary>
    Public m_nDspUserName As Short
    Public m_nDspUserUnit As Short
    Public m_nDspUserDefault As Short
    Public m_nDspItemEtc As Short
    ''' <summary>
    ''' Stays Nothing until assigned, and concatenating it with &amp; then adds no text.
    ''' </summary>
    Public m_strVersion As String   '----- HELPópÉoÅ[ÉWÉáÉìî‘çÜ -----

    '----- í«â¡ÅiÉCÉìÉfÉNÉXÉ-É^ÉuÇæÇØÅj 99.06.07 -----
    Public m_IdxTbl_Startflag As Boolean
    ''' <summary>
    ''' Both index-table flags start False, and nothing in this module links one to the other, so
    ''' each must be set and cleared on its own.
    ''' </summary>
    Public m_IdxTbl_Endflag As Boolean

    '----- í«â¡ÅiÉgÉåÅ[ÉXÇ≈égópÅj -----
    Public m_nTraceOverlap As Short   '----- ÉiÉQÉNÉXä‘ÉgÉåÅ[ÉXÉfÅ[É^é¶ê´ -----
    ''' <summary>
    ''' Same Short range and zero start as the other display counters. It is separate from the
    ''' overlap mode field above, and the two are keyed in text by CaptionTraceOverlapMode and
    ''' CaptionTraceOverlapNum.
    ''' </summary>
    Public m_nTraceOverlapNum As Short
    ''' <summary>
    ''' Starts at 0 like the other Short fields, and nothing here limits which values it may take.
    ''' </summary>
    Public m_nPrintComp As Short
    'å≥ÉtÉ@ÉCÉãÇÃTocèëÇ´ÇÍÉGÉâÅ[ëŒçÙ '00/12/08
    Public m_strTOC As String   'îÕàÕÅÃÉQÅ[ÉgÉåÉTÉuÉäÅ[É_ÉCÉAÉçÉOÇí«â¡ 01/07/05
    Public m_objDispForm As Object
    ''' <summary>
    ''' A typed field, so unlike the two Object fields its members are checked at compile time.
    ''' </summary>
    Public m_PreviewInstance As PrintPreview

    '===============================================================================
    '       É}ÉNÉçÅ[
    '===============================================================================
    Public Const conFilePrintOption As String = "PrintOption.ToT"

    ''' <summary>
    ''' Every temp-file name from here to conFileReplacerResult ends in the conFileTmp suffix. The
    ''' print option name ends in ".ToT" and the two localization names end in ".rcf" instead.
    ''' </summary>
    Public Const conFileUser As String = "User.tmp"
    Public Const conFileUPWizard As String = "UPWizard.tmp"
    Public Const conFileTrace As String = "Trace.tmp"
    Public Const conFileRealTrace As String = "RealTrace.tmp"
    Public Const conFileMecha As String = "Mecha.tmp"
    Public Const conFileSim As String = "Sim.tmp"
    ''' <summary>
    ''' The value repeats its prefix ("IdxIdx"), while the zone and jog tables below use a single
    ''' "Idx". File lookups go by the value as written.
    ''' </summary>
    Public Const conFileIdxTbl As String = "IdxIdxTbl.tmp"
    Public Const conFileZoneTbl As String = "IdxZoneTbl.tmp"
    Public Const conFileJogTbl As String = "IdxJogTbl.tmp"
    Public Const conFileUserCompare As String = "UserCompare.tmp"
    Public Const conFileOscillo As String = "OscilloPrint.tmp"
    ''' <summary>
    ''' Both localization names use ".rcf", not conFileTmp, so code that strips or tests the ".tmp"
    ''' suffix leaves them unchanged.
    ''' </summary>
    Public Const conFileLocalize As String = "WellaViaLoc.rcf"
    Public Const conFileLocalizeInit As String = "WellaViaLocInit.rcf"    '°°°¶ÇŒ⁄éÊÇËåãâ ïÒçêèëè„ÇØìôÇÃèÍçáÇ…égópÅ°°°
    Public Const conFileReplacerResult As String = "ReplacerResult.tmp"    '°°°¶ÇŒ⁄éÊÇËåãâ ïÒçêèëè„ÇØìôÇÃèÍçáÇ…égópÅ°°°
    'ÅÅÅ@ê Ç Çê Ç éÊÇËçûÇﬁÉwÉbÉ_äÓíÍñº	TraceîÅÇÃÇ›égópÅE20151204
    Public Const conFileTraceOnly As String = "Trace"

    ''' <summary>
    ''' Holds the suffix shared by the temp files. For example, conFileTraceOnly &amp; conFileTmp
    ''' gives "Trace" &amp; ".tmp" = "Trace.tmp", which is the same text as conFileTrace.
    ''' </summary>
    Public Const conFileTmp As String = ".tmp"
    ''' <summary>
    ''' A registry key path with no hive prefix, so it must be opened under a root key. VB strings
    ''' have no escape sequences, so each backslash is a literal separator.
    ''' </summary>
    Public Const conRegPathDriveWizard As String = "SOFTWARE\IXBEZA Electric Corp.\DriveIDE\DWPlus\Setup"
    ''' <summary>
    ''' VB string literals have no escape sequences, so this is the four characters backslash, r,
    ''' backslash, n, not a carriage return and line feed. Text built with it shows those characters
    ''' unless they are replaced before display.
    ''' </summary>
    Public Const conCRLF As String = "\r\n"    'ÉÅÉbÉZÅ[ÉWï\é¶éûÇÃâ¸çsÇÃÇΩÇﬂÅAï‚ê≥
    ''' <summary>
    ''' A Short with the value 40, usable as a character count of a title. Nothing in this module
    ''' applies it to any string.
    ''' </summary>
    Public Const conMaxTitleLen As Short = 40    'ÉeÉìÉvÉåÅ[Égä˘èÉ

    ''' <summary>
    ''' Starts and ends with a backslash. Appending it to a root with no trailing separator, and
    ''' then appending a name such as conFileUser, needs no extra separators, while a root that ends
    ''' in a backslash gives a doubled one.
    ''' </summary>
    Public Const conTmpFolderPath As String = "\Ixbeza\DriveWizardPlus\"

    ''' <summary>
    ''' An Integer, so it compares directly with m_nLangID.
    ''' </summary>
    Public Const conLangIDJpn As Integer = 17

    'Ç±Ç±Ç…ÉÅÉbÉZÅ[ÉWå◊ï∂åæåÍÇÃStringTableID 04/06/18
    Public Const conRptUserPrm As String = "rptUserPrm"
    ''' <summary>
    ''' Every report name from conRptUserPrm to conRptReplacerResult begins with "rpt". The value,
    ''' not the constant name, is the text other code receives.
    ''' </summary>
    Public Const conRptUserSwitch As String = "rptUserSwitch"
    Public Const conRptUserComment As String = "rptUserComment"
    Public Const conRptTraceGraph As String = "rptTraceGraph"
    Public Const conRptTraceObject As String = "rptTraceObject"
    Public Const conRptTraceObjectOverlap As String = "rptTraceObjrctOverlap"
    Public Const conRptTraceTrigger As String = "rptTraceTrigger"
    Public Const conRptRealTraceGraph As String = "rptRealTraceGraph"
    Public Const conRptRealTraceInfo As String = "rptRealTraceInfo"
    Public Const conRptDataDate As String = "rptDataDate"
    ''' <summary>
    ''' The value ends in "Prm", which the constant name lacks, so any match goes by
    ''' "rptUserComparePrm".
    ''' </summary>
    Public Const conRptUserCompare As String = "rptUserComparePrm"

    '°°°¶ÇŒ⁄éÊÇËåãâ ïÒçê°°°
    Public Const conRptOscilloGraph As String = "rptOscilloGraph"
    ''' <summary>
    ''' The oscilloscope pair follows the Graph and Info pattern of the real-trace pair above.
    ''' </summary>
    Public Const conRptOscilloInfo As String = "rptOscilloInfo"
    '°°°ó¶ÇŒ⁄éÊÇËåãâ ïÒçê°°°
    Public Const conRptReplacerResult As String = "rptReplacerResult"

    '****** ÉIÉvÉVÉáÉìêßå‰É\Å[ÉXïœêî ******
    Public Const PrintOptionFileSpec As Short = 2
    ''' <summary>
    ''' The file type and maker texts are fixed strings. PrintOptionFileSpec just above is a Short
    ''' (2), not a string.
    ''' </summary>
    Public Const PrintOptionFileType As String = "PrintOption TmpFile For Print"
    ''' <summary>
    ''' A plain text constant, and nothing in this module compares it with any other value.
    ''' </summary>
    Public Const PrintOptionMadeBy As String = "DriveWizard Plus Ver2.01"
    '***************************************************


    Public Const CaptionFileSpec As String = "File-Spec"
    ''' <summary>
    ''' Caption keys are compared by their exact text, so renaming a constant is harmless but
    ''' editing its value changes the key itself.
    ''' </summary>
    Public Const CaptionFileType As String = "FileType"
    Public Const CaptionMadeBy As String = "Made-by"
    Public Const CaptionDateTime As String = "DateTime"
    Public Const CaptionCover As String = "Cover"
    Public Const CaptionSelectCover As String = "SelectCover"
    ''' <summary>
    ''' The Drow keys form one sender block of ten entries, from DrowCorp to DrowLogo.
    ''' </summary>
    Public Const CaptionDrowCorp As String = "DrowCorp"
    Public Const CaptionDrowSect As String = "DrowSect"
    Public Const CaptionDrowName As String = "DrowName"
    Public Const CaptionDrowEmail As String = "DrowEmail"
    Public Const CaptionDrowZip As String = "DrowZip"
    Public Const CaptionDrowAdr As String = "DrowAdr"
    Public Const CaptionDrowTEL As String = "DrowTEL"
    Public Const CaptionDrowFAX As String = "DrowFAX"
    Public Const CaptionDrowLogo As String = "DrowLogo"
    ''' <summary>
    ''' The three User blocks differ only in their digit. For example, "User" &amp; 2 &amp; "Title"
    ''' gives "User2Title", which equals CaptionUser2Title.
    ''' </summary>
    Public Const CaptionUser1Title As String = "User1Title"
    Public Const CaptionUser1Corp As String = "User1Corp"
    Public Const CaptionUser1Sect As String = "User1Sect"
    Public Const CaptionUser1Name As String = "User1Name"
    Public Const CaptionUser1Adr As String = "User1Adr"
    Public Const CaptionUser2Title As String = "User2Title"
    Public Const CaptionUser2Corp As String = "User2Corp"
    Public Const CaptionUser2Sect As String = "User2Sect"
    Public Const CaptionUser2Name As String = "User2Name"
    Public Const CaptionUser2Adr As String = "User2Adr"
    Public Const CaptionUser3Title As String = "User3Title"
    Public Const CaptionUser3Corp As String = "User3Corp"
    Public Const CaptionUser3Sect As String = "User3Sect"
    Public Const CaptionUser3Name As String = "User3Name"
    Public Const CaptionUser3Adr As String = "User3Adr"
    ''' <summary>
    ''' GreetingCnt and Greeting pair a count key with an item key, and the same pattern appears in
    ''' CommentCnt and Comment and in ResCnt and ResString further down.
    ''' </summary>
    Public Const CaptionGreetingCnt As String = "GreetingCnt"
    Public Const CaptionGreeting As String = "Greeting"
    Public Const CaptionUserHeader As String = "UserHeader"
    Public Const CaptionUserOption As String = "UserOption"
    Public Const CaptionTraceHeader As String = "TraceHeader"
    Public Const CaptionTraceOption As String = "TraceOption"
    Public Const CaptionColorType As String = "ColorType"
    ''' <summary>
    ''' These header keys differ from their constant names in places: CaptionReplacerResultHeader
    ''' has the value "ReplacerResult" with no "Header".
    ''' </summary>
    Public Const CaptionUserCompareHeader As String = "UserCompareHeader"
    Public Const CaptionOscilloHeader As String = "OscilloHeader"
    Public Const CaptionOscilloOption As String = "OscilloOption"
    Public Const CaptionReplacerResultHeader As String = "ReplacerResult"


    ''' <summary>
    ''' These section keys are all upper case, unlike the mixed-case keys around them, so any match
    ''' must use that exact case unless the comparer ignores case.
    ''' </summary>
    Public Const CaptionBASE As String = "BASE"
    Public Const CaptionCONTROL As String = "CONTROL"
    Public Const CaptionRATIO As String = "RATIO"
    Public Const CaptionOUTNUM As String = "OUTNUM"
    Public Const CaptionOUTSTR As String = "OUTSTR"
    Public Const CaptionRY As String = "RY"
    Public Const CaptionMechaInfo As String = "MechaInfo"
    Public Const CaptionFile As String = "File"
    ''' <summary>
    ''' UserNum, UserName and UserValue share the "User" prefix with the cover-sheet keys above but
    ''' are separate keys.
    ''' </summary>
    Public Const CaptionUserNum As String = "UserNum"
    Public Const CaptionUserName As String = "UserName"
    Public Const CaptionUserValue As String = "UserValue"
    Public Const CaptionSwitchNum As String = "SwitchNum"
    Public Const CaptionSwitch As String = "Switch"
    ''' <summary>
    ''' Switch0 to Switch3 are numbered from 0, while the User, Trace and Trigger keys are numbered
    ''' from 1.
    ''' </summary>
    Public Const CaptionSwitch0 As String = "Switch0"
    Public Const CaptionSwitch1 As String = "Switch1"
    Public Const CaptionSwitch2 As String = "Switch2"
    Public Const CaptionSwitch3 As String = "Switch3"
    Public Const CaptionCommentCnt As String = "CommentCnt"
    Public Const CaptionComment As String = "Comment"
    ''' <summary>
    ''' Each graph or note key has a twin with a trailing "C", such as TraceGraph and TraceGraphC.
    ''' The oscilloscope keys further down break this pattern.
    ''' </summary>
    Public Const CaptionTraceGraphC As String = "TraceGraphC"
    Public Const CaptionTraceGraph As String = "TraceGraph"
    Public Const CaptionTraceNoteC As String = "TraceNoteC"
    Public Const CaptionTraceNote As String = "TraceNote"
    Public Const CaptionTraceIONoteC As String = "TraceIONoteC"
    Public Const CaptionTraceIONote As String = "TraceIONote"
    ''' <summary>
    ''' The value spelling "Cursol" matches the constant names, and lookups use that spelling.
    ''' </summary>
    Public Const CaptionCursolSelect As String = "CursolSelect"
    Public Const CaptionCursolName As String = "CursolName"
    Public Const CaptionCursolInfo1 As String = "CursolInfo1"
    Public Const CaptionCursolInfo2 As String = "CursolInfo2"
    Public Const CaptionCursolInfo3 As String = "CursolInfo3"
    Public Const CaptionOptionSelect As String = "OptionSelect"
    Public Const CaptionOptionTitle As String = "OptionTitle"
    Public Const CaptionOptionInfo As String = "OptionInfo"
    ''' <summary>
    ''' The values drop the "Trace" prefix that the names carry: CaptionTraceOverlapMode holds
    ''' "OverlapMode".
    ''' </summary>
    Public Const CaptionTraceOverlapMode As String = "OverlapMode"
    Public Const CaptionTraceOverlapNum As String = "OverlapNum"
    ''' <summary>
    ''' Names and values order their words differently. CaptionTraceData1 holds "DataTrace1", and
    ''' CaptionTraceIO1 holds "I/Otrace1", which contains a slash and a lower-case "trace".
    ''' </summary>
    Public Const CaptionTraceData1 As String = "DataTrace1"
    Public Const CaptionTraceData2 As String = "DataTrace2"
    Public Const CaptionTraceData3 As String = "DataTrace3"
    Public Const CaptionTraceData4 As String = "DataTrace4"
    Public Const CaptionTraceIO1 As String = "I/Otrace1"
    Public Const CaptionTraceIO2 As String = "I/Otrace2"
    Public Const CaptionTraceIO3 As String = "I/Otrace3"
    Public Const CaptionTraceIO4 As String = "I/Otrace4"
    ''' <summary>
    ''' The values do not follow the names. CaptionTriggerType holds "TriggerObject1", and
    ''' CaptionEdgeType holds "TriggerType1", so "TriggerType1" belongs to the edge constant.
    ''' </summary>
    Public Const CaptionTriggerType As String = "TriggerObject1"
    Public Const CaptionTriggerLevel As String = "TriggerLevel1"
    Public Const CaptionEdgeType As String = "TriggerType1"

    '----- ÉgÉäÉKÅ[ÇQí«â¡(99.05.21) -----
    Public Const CaptionTriggerType2 As String = "TriggerObject2"
    ''' <summary>
    ''' The second trigger keeps the first one's mix of names and values, with the digit 2 in place
    ''' of 1. TriggerCondition has no digit and is not part of either set.
    ''' </summary>
    Public Const CaptionTriggerLevel2 As String = "TriggerLevel2"
    Public Const CaptionEdgeType2 As String = "TriggerType2"
    Public Const CaptionTriggerCond As String = "TriggerCondition"

    Public Const CaptionPreTrigger As String = "PreTrigger"
    ''' <summary>
    ''' Each of these keys is a plain word with no number or colour twin.
    ''' </summary>
    Public Const CaptionSamplingCycle As String = "SamplingCycle"
    Public Const CaptionGetDataDate As String = "GetDataDate"
    Public Const CaptionRealTraceGraphC As String = "RealTraceGraphC"
    Public Const CaptionRealTraceGraph As String = "RealTraceGraph"
    Public Const CaptionRealTraceNoteC As String = "RealTraceNoteC"
    Public Const CaptionRealTraceNote As String = "RealTraceNote"
    Public Const CaptionDispData As String = "DispData"
    ''' <summary>
    ''' The mechanism graphs are numbered 1 and 2, and each has a "C" twin that follows the trace
    ''' pattern above.
    ''' </summary>
    Public Const CaptionMechaGraph1C As String = "MechaGraph1C"
    Public Const CaptionMechaGraph1 As String = "MechaGraph1"
    Public Const CaptionMechaGraph2C As String = "MechaGraph2C"
    Public Const CaptionMechaGraph2 As String = "MechaGraph2"
    Public Const CaptionMechaNoteC As String = "MechaNoteC"
    Public Const CaptionMechaNote As String = "MechaNote"
    ''' <summary>
    ''' Resonance, Resonance1 and Resonance2 are three separate keys. The unnumbered one is not an
    ''' alias for either numbered one.
    ''' </summary>
    Public Const CaptionResonance As String = "Resonance"
    Public Const CaptionResonance1 As String = "Resonance1"
    Public Const CaptionResonance2 As String = "Resonance2"
    Public Const CaptionAntiResonance As String = "AntiResonance"
    Public Const CaptionNotch As String = "Notch"
    Public Const CaptionAddVibSignal As String = "AddVibSignal"
    Public Const CaptionCycleCount As String = "CycleCount"
    Public Const CaptionAddVibRange As String = "AddVibRange"
    Public Const CaptionMeasureCount As String = "MeasureCount"
    Public Const CaptionAddVibTime As String = "AddVibTime"
    ''' <summary>
    ''' The simulation keys follow the same GraphC, Graph, NoteC and Note pattern as the trace and
    ''' mechanism keys.
    ''' </summary>
    Public Const CaptionSimGraphC As String = "SimGraphC"
    Public Const CaptionSimGraph As String = "SimGraph"
    Public Const CaptionSimNoteC As String = "SimNoteC"
    Public Const CaptionSimNote As String = "SimNote"
    Public Const CaptionSimTime As String = "SimTime"
    ''' <summary>
    ''' StartTime, AccTime, RunTime and DecTime are four separate time keys, next to the two
    ''' offset-speed keys and MaxSpd.
    ''' </summary>
    Public Const CaptionStartTime As String = "StartTime"
    Public Const CaptionAccTime As String = "AccTime"
    Public Const CaptionRunTime As String = "RunTime"
    Public Const CaptionDecTime As String = "DecTime"
    Public Const CaptionAccOffsetSpd As String = "AccOffsetSpd"
    Public Const CaptionDecOffsetSpd As String = "DecOffsetSpd"
    Public Const CaptionMaxSpd As String = "MaxSpd"
    Public Const CaptionFilType As String = "FilType"
    Public Const CaptionFilTime As String = "FilTime"
    '----- ÉÇÅ[É^Åïê˘ñ“ÉfÅ[É^í«â¡ 00/04/21 -----
    Public Const CaptionMtRatedOutput As String = "MtRatedOutput"
    ''' <summary>
    ''' Every motor key begins with "Mt" except PgType, FcType, MechaType, Inertia, ResPoint and
    ''' AntiResPoint, and the values are spelled as written, including "Roter" and "Anglul".
    ''' </summary>
    Public Const CaptionMtRatedTorque As String = "MtRatedTorque"
    Public Const CaptionMtPeakTorque As String = "MtPeakTorque"
    Public Const CaptionMtMaxCurrent As String = "MtMaxCurrent"
    Public Const CaptionMtRatedCurrent As String = "MtRatedCurrent"
    Public Const CaptionMtRatedSpeed As String = "MtRatedSpeed"
    Public Const CaptionMtMaxSpeed As String = "MtMaxSpeed"
    Public Const CaptionMtTorqueConstant As String = "MtTorqueConstant"
    Public Const CaptionMtRoterMoment As String = "MtRoterMoment"
    Public Const CaptionMtRatedPowerRate As String = "MtRatedPowerRate"
    Public Const CaptionMtRatedAnglulerAcc As String = "MtRatedAnglulerAcc"
    Public Const CaptionMtInertiaTimeConstant As String = "MtInertiaTimeConstant"
    Public Const CaptionMtInductionTimeConstant As String = "MtInductionTimeConstant"
    Public Const CaptionMtBrakeCompensation As String = "MtBrakeCompensation"
    Public Const CaptionMtOilSealCompensation As String = "MtOilSealCompensation"
    Public Const CaptionPgType As String = "PgType"
    Public Const CaptionMtOpType As String = "MtOpType"
    Public Const CaptionFcType As String = "FcType"
    Public Const CaptionMechaType As String = "MechaType"
    Public Const CaptionInertia As String = "Inertia"
    Public Const CaptionResPoint As String = "ResPoint"
    Public Const CaptionAntiResPoint As String = "AntiResPoint"

    ''' <summary>
    ''' The index-table unit keys join their words with an underscore, while the zone and jog unit
    ''' keys below use a hyphen. Each key must be written exactly as given.
    ''' </summary>
    Public Const CaptionIdxTblPositionUnit As String = "Position_Unit"
    Public Const CaptionIdxTblSpeedUnit As String = "Speed_Unit"
    Public Const CaptionIdxTblRdstUnit As String = "Rdst_Unit"
    Public Const CaptionIdxTblRspdUnit As String = "Rspd_Unit"
    Public Const CaptionIdxTblIndexCnt As String = "IndexCnt"
    Public Const CaptionIdxTblIndex As String = "Index"

    ''' <summary>
    ''' A hyphen here ("Pos-Unit"), and "Pos" rather than the "Position" used in the index table.
    ''' </summary>
    Public Const CaptionZoneTblPosUnit As String = "Pos-Unit"
    Public Const CaptionZoneTblZoneCnt As String = "ZoneCnt"
    Public Const CaptionZoneTblZone As String = "Zone"

    ''' <summary>
    ''' "Speed-Unit" uses a hyphen and differs from the index table's "Speed_Unit" by that character
    ''' alone.
    ''' </summary>
    Public Const CaptionJogTblSpeedUnit As String = "Speed-Unit"
    Public Const CaptionJogTblJspdCnt As String = "JspdCnt"
    Public Const CaptionJogTblJspd As String = "Jspd"

    '----- 99.06.07 -----
    Public Const CaptionIdxTblAccDecUnit As String = "AccDec_Unit"
    ''' <summary>
    ''' These two index-table keys continue the underscore style for AccDec_Unit, while TblType has
    ''' no separator.
    ''' </summary>
    Public Const CaptionIdxTblTblType As String = "TblType"

    ''' <summary>
    ''' Has the same value, "ListHeader", as CaptionReplacerResultList. A text match alone cannot
    ''' tell the two apart, so the section being read must settle which is meant.
    ''' </summary>
    Public Const CaptionUserCompareList As String = "ListHeader"
    Public Const CaptionUserCompareValue As String = "CompareValue"

    '----- OSC ADDï€Ç¡ÇΩÇ‡Ç∆ÇÃÇ‹Ç‹ 2000.03.07 -----
    Public Const CaptionOscilloGraphC As String = "OscilloGraphColor"
    ''' <summary>
    ''' Unlike the other graph keys, the colour twins spell out "Color". CaptionOscilloGraph &amp;
    ''' "C" gives "OscilloGraphC", not the value of CaptionOscilloGraphC.
    ''' </summary>
    Public Const CaptionOscilloGraph As String = "OscilloGraph"
    Public Const CaptionOscilloNoteC As String = "OscilloGraphNoteColor"
    Public Const CaptionOscilloNote As String = "OscilloGraphNote"


    '****** ó¶ÇŒ⁄éÊÇËåãâ ïÒçê ÉfÅ[É^é¿ëÃÉpÉâÉÅÅ[É^ÉLÉÉÉvÉVÉáÉìÉèÅ[Éh ******
    Public Const CaptionStringNum As String = "ResCnt"
    ''' <summary>
    ''' Together with ResCnt, this follows the count-then-item pattern used for greetings and
    ''' comments.
    ''' </summary>
    Public Const CaptionStringData As String = "ResString"

    '****** ÉÇÅ[É^ÉäÉvÉåÅ[ÉXÉèÅ[Éh ******
    Public Const CaptionReplacerResultDriveInfoBase1 As String = "Base1"
    ''' <summary>
    ''' Base1 to Base5 and Target1 to Target5 are five matching pairs that differ only in prefix.
    ''' </summary>
    Public Const CaptionReplacerResultDriveInfoBase2 As String = "Base2"
    Public Const CaptionReplacerResultDriveInfoBase3 As String = "Base3"
    Public Const CaptionReplacerResultDriveInfoBase4 As String = "Base4"
    Public Const CaptionReplacerResultDriveInfoBase5 As String = "Base5"
    Public Const CaptionReplacerResultDriveInfoTarget1 As String = "Target1"
    Public Const CaptionReplacerResultDriveInfoTarget2 As String = "Target2"
    Public Const CaptionReplacerResultDriveInfoTarget3 As String = "Target3"
    Public Const CaptionReplacerResultDriveInfoTarget4 As String = "Target4"
    Public Const CaptionReplacerResultDriveInfoTarget5 As String = "Target5"
    ''' <summary>
    ''' Duplicates the value of CaptionUserCompareList.
    ''' </summary>
    Public Const CaptionReplacerResultList As String = "ListHeader"   ' çÄñ⁄ÉwÉbÉ_
    ''' <summary>
    ''' The result count and value keys both start with "ReplacerResult", which is also the whole
    ''' value of CaptionReplacerResultHeader.
    ''' </summary>
    Public Const CaptionReplacerResultNum As String = "ReplacerResultNum"     ' å¬êî
    Public Const CaptionReplacerResultValue As String = "ReplacerResultValue"      ' êîílìô



    ''' <summary>
    ''' Nothing until a ReDim sizes it, like the other open arrays in this module.
    ''' </summary>
    Public m_strStringRes() As String

    ''' <summary>
    ''' The string IDs from here to IDS_PRNEXE_FRM_DATE_LABEL run from 1 to 204 with no gaps or
    ''' repeats. A new ID must take 205 or higher to keep them unique.
    ''' </summary>
    Public Const IDS_PRNEXE_SET_DLG_TITLE As Short = 1
    Public Const IDS_PRNEXE_SET_COVER_GRP_NAME As Short = 2
    Public Const IDS_PRNEXE_SET_ATTACH_COVER_CHK As Short = 3
    Public Const IDS_PRNEXE_SET_ATTACH_COVER_BTN As Short = 4
    Public Const IDS_PRNEXE_SET_WHERE_TO_SUBMIT_CAP As Short = 5
    Public Const IDS_PRNEXE_SET_WHERE_TO_SUBMIT1 As Short = 6
    Public Const IDS_PRNEXE_SET_WHERE_TO_SUBMIT2 As Short = 7
    Public Const IDS_PRNEXE_SET_WHERE_TO_SUBMIT3 As Short = 8
    Public Const IDS_PRNEXE_SET_ITEM_NAME_CAP As Short = 9
    Public Const IDS_PRNEXE_SET_SETTING_VALUE As Short = 10
    Public Const IDS_PRNEXE_SET_COVERLIST_TITLE As Short = 11
    Public Const IDS_PRNEXE_SET_COVERLIST_CO As Short = 12
    Public Const IDS_PRNEXE_SET_COVERLIST_DEPT As Short = 13
    Public Const IDS_PRNEXE_SET_COVERLIST_NAME As Short = 14
    Public Const IDS_PRNEXE_SET_FUNC_GRP_NAME As Short = 15
    Public Const IDS_PRNEXE_SET_FUNCNAME_PARAM As Short = 16
    Public Const IDS_PRNEXE_SET_FUNCNAME_COMP_PRM As Short = 17
    Public Const IDS_PRNEXE_SET_FUNC_TAB_HF As Short = 18
    Public Const IDS_PRNEXE_SET_FUNC_TAB_PRNITEM As Short = 19
    Public Const IDS_PRNEXE_SET_FUNC_TAB_HEADINFO As Short = 20
    Public Const IDS_PRNEXE_SET_FUNC_TAB_TITLE_CHK As Short = 21
    Public Const IDS_PRNEXE_SET_FUNC_TAB_MODEL_CHK As Short = 22
    Public Const IDS_PRNEXE_SET_FUNC_TAB_PRN_CHK As Short = 23
    Public Const IDS_PRNEXE_SET_FUNC_TAB_FNAME_CHK As Short = 24
    Public Const IDS_PRNEXE_SET_FUNC_TAB_FOOTINFO As Short = 25
    Public Const IDS_PRNEXE_SET_FUNC_TAB_PAGE_CHK As Short = 26
    Public Const IDS_PRNEXE_SET_COLOR_GRP_CAP As Short = 27
    Public Const IDS_PRNEXE_SET_COLOR_BW_OPT As Short = 28
    Public Const IDS_PRNEXE_SET_COLOR_COLOR_OPT As Short = 29
    ''' <summary>
    ''' Each of these IDs is a number only, and the text it stands for lives wherever the strings
    ''' are loaded.
    ''' </summary>
    Public Const IDS_PRNEXE_OK_BTN As Short = 30       '"OK"
    Public Const IDS_PRNEXE_CANCEL_BTN As Short = 31
    Public Const IDS_PRNEXE_SET_FUNC_TAB_PARAM_PI_CAP As Short = 32
    Public Const IDS_PRNEXE_SET_FUNC_TAB_PARAM_PI_NAME_CHK As Short = 33
    Public Const IDS_PRNEXE_SET_FUNC_TAB_PARAM_PI_SWINFO_CHK As Short = 34
    Public Const IDS_PRNEXE_SET_FUNC_TAB_PARAM_PI_UNIT_CHK As Short = 35
    Public Const IDS_PRNEXE_SET_FUNC_TAB_PARAM_PI_DEFSET_CHK As Short = 36
    Public Const IDS_PRNEXE_SET_FUNC_TAB_PARAM_PI_OTHERS As Short = 37
    Public Const IDS_PRNEXE_SET_FUNC_TAB_PARAM_PI_COMMENT As Short = 38
    Public Const IDS_PRNEXE_CVR_DLG_TITLE As Short = 39
    Public Const IDS_PRNEXE_CVR_TAB_SUBMIT_CAP As Short = 40
    Public Const IDS_PRNEXE_CVR_TAB_WHERE1_CAP As Short = 41
    Public Const IDS_PRNEXE_CVR_TAB_WHERE2_CAP As Short = 42
    Public Const IDS_PRNEXE_CVR_TAB_WHERE3_CAP As Short = 43
    Public Const IDS_PRNEXE_CVR_TAB_GREETING_CAP As Short = 44
    Public Const IDS_PRNEXE_CVR_TAB_SUBMIT_CO_NAME As Short = 45
    Public Const IDS_PRNEXE_CVR_TAB_SUBMIT_DEPT_NAME As Short = 46
    Public Const IDS_PRNEXE_CVR_TAB_SUBMIT_NAME As Short = 47
    Public Const IDS_PRNEXE_CVR_TAB_SUBMIT_ADDR As Short = 48
    Public Const IDS_PRNEXE_CVR_TAB_SUBMIT_ZIPCODE As Short = 49
    Public Const IDS_PRNEXE_CVR_TAB_SUBMIT_TEL As Short = 50
    Public Const IDS_PRNEXE_CVR_TAB_SUBMIT_FAX As Short = 51
    Public Const IDS_PRNEXE_CVR_TAB_SUBMIT_EMAIL As Short = 52
    Public Const IDS_PRNEXE_CVR_TAB_SUBMIT_ICON_NAME As Short = 53
    Public Const IDS_PRNEXE_CVR_TAB_SUBMIT_REF_BTN As Short = 54
    Public Const IDS_PRNEXE_CVR_TAB_WHERE1_TITLE As Short = 55
    Public Const IDS_PRNEXE_CVR_TAB_WHERE1_CO_NAME As Short = 56
    Public Const IDS_PRNEXE_CVR_TAB_WHERE1_DEPT_NAME As Short = 57
    Public Const IDS_PRNEXE_CVR_TAB_WHERE1_NAME As Short = 58
    Public Const IDS_PRNEXE_CVR_TAB_WHERE1_ADDR As Short = 59
    Public Const IDS_PRNEXE_CVR_TAB_WHERE2_TITLE As Short = 60
    Public Const IDS_PRNEXE_CVR_TAB_WHERE2_CO_NAME As Short = 61
    Public Const IDS_PRNEXE_CVR_TAB_WHERE2_DEPT_NAME As Short = 62
    Public Const IDS_PRNEXE_CVR_TAB_WHERE2_NAME As Short = 63
    Public Const IDS_PRNEXE_CVR_TAB_WHERE2_ADDR As Short = 64
    Public Const IDS_PRNEXE_CVR_TAB_WHERE3_TITLE As Short = 65
    Public Const IDS_PRNEXE_CVR_TAB_WHERE3_CO_NAME As Short = 66
    Public Const IDS_PRNEXE_CVR_TAB_WHERE3_DEPT_NAME As Short = 67
    Public Const IDS_PRNEXE_CVR_TAB_WHERE3_NAME As Short = 68
    Public Const IDS_PRNEXE_CVR_TAB_WHERE3_ADDR As Short = 69
    Public Const IDS_PRNEXE_CVR_TAB_GREETING_TITLE1 As Short = 70
    Public Const IDS_PRNEXE_CVR_TAB_GREETING_TITLE2 As Short = 71
    Public Const IDS_PRNEXE_FRM_COVER_SENDTO_CONAME As Short = 72
    Public Const IDS_PRNEXE_FRM_COVER_SENDTO_ADDR As Short = 73
    Public Const IDS_PRNEXE_FRM_COVER_FROM_CONAME As Short = 74
    Public Const IDS_PRNEXE_FRM_COVER_FROM_ADDR As Short = 75
    Public Const IDS_PRNEXE_FRM_COVER_FROM_FAX As Short = 76
    Public Const IDS_PRNEXE_FRM_COVER_FROM_TEL As Short = 77
    Public Const IDS_PRNEXE_FRM_COVER_FROM_EMAIL As Short = 78
    Public Const IDS_PRNEXE_FRM_COVER_SUBJECT As Short = 79
    Public Const IDS_PRNEXE_FRM_COVER_DEAR As Short = 80
    Public Const IDS_PRNEXE_FRM_COVER_FOOTER_SINCERELY As Short = 81
    Public Const IDS_PRNEXE_FRM_COVER_FOOTER_FAX As Short = 82
    Public Const IDS_PRNEXE_FRM_COVER_FOOTER_EMAIL As Short = 83
    Public Const IDS_PRNEXE_FRM_PRMLIST_TITLE As Short = 84
    Public Const IDS_PRNEXE_FRM_PRMLIST_NO As Short = 85
    Public Const IDS_PRNEXE_FRM_PRMLIST_NAME As Short = 86
    Public Const IDS_PRNEXE_FRM_PRMLIST_SETTINGVALUE As Short = 87
    Public Const IDS_PRNEXE_FRM_PRMLIST_UNIT As Short = 88
    Public Const IDS_PRNEXE_FRM_PRMLIST_DEFAULT As Short = 89
    Public Const IDS_PRNEXE_FRM_COMMENT_TITLE As Short = 90
    Public Const IDS_PRNEXE_FRM_COMPARE_TITLE As Short = 91
    Public Const IDS_PRNEXE_FRM_COMPARE_LIST_NO As Short = 92
    Public Const IDS_PRNEXE_FRM_COMPARE_LIST_NAME As Short = 93
    Public Const IDS_PRNEXE_FRM_COMPARE_LIST_WORKVAL As Short = 94
    Public Const IDS_PRNEXE_FRM_COMPARE_LIST_UNIT As Short = 95
    Public Const IDS_PRNEXE_FRM_COMPARE_LIST_DRVVAL As Short = 96
    Public Const IDS_PRNEXE_FRM_COMPARE_LIST_DRVUNIT As Short = 97
    Public Const IDS_PRNEXE_FRM_HEADER_PRINTDATE As Short = 98
    Public Const IDS_PRNEXE_FRM_HEADER_FILENAME As Short = 99
    Public Const IDS_PRNEXE_FRM_FOOTER_PAGE As Short = 100
    Public Const IDS_PRNEXE_FRM_FOOTER_PAGE_DELIMITER As Short = 101
    Public Const IDS_PRNEXE_PREVIEW_EDIT_BTN As Short = 102
    ''' <summary>
    ''' ERROR_MSG0 to ERROR_MSG20 follow the rule 103 + n. For example, ERROR_MSG7 = 110.
    ''' </summary>
    Public Const IDS_PRNEXE_ERROR_MSG0 As Short = 103
    Public Const IDS_PRNEXE_ERROR_MSG1 As Short = 104
    Public Const IDS_PRNEXE_ERROR_MSG2 As Short = 105
    Public Const IDS_PRNEXE_ERROR_MSG3 As Short = 106
    Public Const IDS_PRNEXE_ERROR_MSG4 As Short = 107
    Public Const IDS_PRNEXE_ERROR_MSG5 As Short = 108
    Public Const IDS_PRNEXE_ERROR_MSG6 As Short = 109
    Public Const IDS_PRNEXE_ERROR_MSG7 As Short = 110
    Public Const IDS_PRNEXE_ERROR_MSG8 As Short = 111
    Public Const IDS_PRNEXE_ERROR_MSG9 As Short = 112
    Public Const IDS_PRNEXE_ERROR_MSG10 As Short = 113
    Public Const IDS_PRNEXE_ERROR_MSG11 As Short = 114
    Public Const IDS_PRNEXE_ERROR_MSG12 As Short = 115
    Public Const IDS_PRNEXE_ERROR_MSG13 As Short = 116
    Public Const IDS_PRNEXE_ERROR_MSG14 As Short = 117
    Public Const IDS_PRNEXE_ERROR_MSG15 As Short = 118
    Public Const IDS_PRNEXE_ERROR_MSG16 As Short = 119
    Public Const IDS_PRNEXE_ERROR_MSG17 As Short = 120
    Public Const IDS_PRNEXE_ERROR_MSG18 As Short = 121
    Public Const IDS_PRNEXE_ERROR_MSG19 As Short = 122
    Public Const IDS_PRNEXE_ERROR_MSG20 As Short = 123
    ''' <summary>
    ''' These IDs come straight after the error block, so the next free number after ERROR_MSG20
    ''' (123) is 124.
    ''' </summary>
    Public Const IDS_PRNEXE_PRINT_TITLE_PARAMETER As Short = 124
    Public Const IDS_PRNEXE_PRINT_TITLE_COMPARE_PRM As Short = 125
    Public Const IDS_PRNEXE_SET_FUNC_TAB_PARAM_PI_GRP As Short = 126
    Public Const IDS_PRNEXE_SET_FUNC_TAB_PARAM_PI_MON_INFO As Short = 127
    Public Const IDS_PRNEXE_FRM_OSCILLO_GRP_TITLE As Short = 128
    Public Const IDS_PRNEXE_FRM_OSCILLO_GRP_CURSOR_DATA As Short = 129
    Public Const IDS_PRNEXE_FRM_OSCILLO_GRP_NAME_UNIT As Short = 130
    ''' <summary>
    ''' The cursor IDs come in A, B and B minus A order, as do the trace cursor IDs further down.
    ''' </summary>
    Public Const IDS_PRNEXE_FRM_OSCILLO_GRP_CURSOR_A As Short = 131
    Public Const IDS_PRNEXE_FRM_OSCILLO_GRP_CURSOR_B As Short = 132
    Public Const IDS_PRNEXE_FRM_OSCILLO_GRP_CURSOR_B_A As Short = 133
    Public Const IDS_PRNEXE_FRM_OSCILLO_INFO_TITLE As Short = 134
    Public Const IDS_PRNEXE_FRM_OSCILLO_INFO_ITEMS As Short = 135
    Public Const IDS_PRNEXE_FRM_OSCILLO_INFO_SETTINGVALUE As Short = 136
    ''' <summary>
    ''' Breaks the 103 + n rule. That formula would give 124, which already belongs to
    ''' PRINT_TITLE_PARAMETER, so MSG21 takes 137.
    ''' </summary>
    Public Const IDS_PRNEXE_ERROR_MSG21 As Short = 137
    Public Const IDS_PRNEXE_ERROR_TITLE As Short = 138
    Public Const IDS_PRNEXE_PRINT_TITLE_OSCILLOSCOPE As Short = 139
    ''' <summary>
    ''' The font name and size are string IDs too, so the size arrives as text from the table and
    ''' not as a number constant.
    ''' </summary>
    Public Const IDS_PRNEXE_PRINT_FONT_NAME As Short = 140
    Public Const IDS_PRNEXE_PRINT_FONT_SIZE As Short = 141
    Public Const IDS_PRNEXE_OVER_DATA_ERR_MSG As Short = 142
    Public Const IDS_PRNEXE_SET_FUNCNAME_REPLACERRESULT As Short = 143
    Public Const IDS_PRNEXE_SET_FUNCNAME_TRACE As Short = 144
    '--- Add 99.01.22 ÉgÉåÅ[ÉXí«â¡ Text0020Å`0022 ---
    Public Const IDS_PRNEXE_PREVIEW_TITLE As Short = 145
    ''' <summary>
    ''' Takes 146, continuing the sequence without a gap after PREVIEW_TITLE (145).
    ''' </summary>
    Public Const IDS_PRNEXE_CVR_PICTURE As Short = 146
    '--- Replace 99.02.01 ÉgÉåÅ[ÉXí«â¡ StringTableÇ÷ä˘ë∂ï∂éöóÒÇÃíuä∑ ---
    Public Const IDS_PRNEXE_PRINT_TITLE_TRACE As Short = 147
    ''' <summary>
    ''' The trace preview IDs run from 148 to 172 without a break.
    ''' </summary>
    Public Const IDS_PRNEXE_PREVIEW_TRACE_GRAPH_LABEL As Short = 148
    Public Const IDS_PRNEXE_PREVIEW_TRACE_CURSOR_LABEL As Short = 149
    Public Const IDS_PRNEXE_PREVIEW_TRACE_CURSOR_NAME As Short = 150
    Public Const IDS_PRNEXE_PREVIEW_TRACE_CURSOR_A As Short = 151
    Public Const IDS_PRNEXE_PREVIEW_TRACE_CURSOR_B As Short = 152
    Public Const IDS_PRNEXE_PREVIEW_TRACE_CURSOR_B_A As Short = 153
    Public Const IDS_PRNEXE_PREVIEW_TRACE_OBJECT_LABEL As Short = 154
    Public Const IDS_PRNEXE_PREVIEW_TRACE_OBJECT_NAME As Short = 155
    Public Const IDS_PRNEXE_PREVIEW_TRACE_OBJECT_UNIT As Short = 156
    Public Const IDS_PRNEXE_PREVIEW_TRACE_OBJECT_VALUE As Short = 157
    Public Const IDS_PRNEXE_PREVIEW_TRACE_OVERLAP_LABEL As Short = 158
    Public Const IDS_PRNEXE_PREVIEW_TRACE_OVERLAP_NAME As Short = 159
    Public Const IDS_PRNEXE_PREVIEW_TRACE_OVERLAP_UNIT As Short = 160
    Public Const IDS_PRNEXE_PREVIEW_TRACE_OVERLAP_CHECK As Short = 161
    Public Const IDS_PRNEXE_PREVIEW_TRACE_TRIG_LABEL As Short = 162
    Public Const IDS_PRNEXE_PREVIEW_TRACE_TRIG_NAME As Short = 163
    Public Const IDS_PRNEXE_PREVIEW_TRACE_TRIG_VALUE As Short = 164
    Public Const IDS_PRNEXE_PREVIEW_TRACE_OVERLAP_RESULT As Short = 165
    Public Const IDS_PRNEXE_PREVIEW_TRACE_OVERLAP_DATA As Short = 166
    Public Const IDS_PRNEXE_PREVIEW_TRACE_OVERLAP_TARGET As Short = 167
    Public Const IDS_PRNEXE_PREVIEW_TRACE_TARGET_DIGIT As Short = 168
    ''' <summary>
    ''' The four TARGET IDs (169 to 172) sit next to each other and share one prefix. Each one is
    ''' its own string ID.
    ''' </summary>
    Public Const IDS_PRNEXE_PREVIEW_TRACE_TARGET_DISP As Short = 169
    Public Const IDS_PRNEXE_PREVIEW_TRACE_TARGET_NOTDISP As Short = 170
    Public Const IDS_PRNEXE_PREVIEW_TRACE_TARGET_ANALOG As Short = 171
    Public Const IDS_PRNEXE_PREVIEW_TRACE_TARGET_IO As Short = 172
    '--- Add 99.04.17 ÉgÉåÅ[ÉXí«â¡ StringTable Text0046Å`0056 ---
    ' Start
    Public Const IDS_PRNEXE_SET_FUNC_TAB_TRACE_OVERLP_LABEL As Short = 173    '--- Add 99.04.17
    ''' <summary>
    ''' These settings-tab trace IDs run from 174 to 183 and follow TRACE_OVERLP_LABEL (173).
    ''' </summary>
    Public Const IDS_PRNEXE_SET_FUNC_TAB_TRACE_GRAPH_LABEL As Short = 174    '--- Add 99.04.17
    Public Const IDS_PRNEXE_SET_FUNC_TAB_TRACE_PARAM_LABEL As Short = 175    '--- Add 99.04.17
    Public Const IDS_PRNEXE_SET_FUNC_TAB_TRACE_OVERLP_DATA As Short = 176    '--- Add 99.04.17
    Public Const IDS_PRNEXE_SET_FUNC_TAB_TRACE_TRIGGER As Short = 177    '--- Add 99.04.17
    Public Const IDS_PRNEXE_SET_FUNC_TAB_TRACE_DATE As Short = 178    '--- Add 99.04.17
    Public Const IDS_PRNEXE_SET_FUNC_TAB_TRACE_PARAM As Short = 179    '--- Add 99.04.17
    Public Const IDS_PRNEXE_SET_FUNC_TAB_TRACE_NAME As Short = 180    '--- Add 99.04.17
    Public Const IDS_PRNEXE_SET_FUNC_TAB_TRACE_SWITCH As Short = 181    '--- Add 99.04.17
    Public Const IDS_PRNEXE_SET_FUNC_TAB_TRACE_UNIT As Short = 182    '--- Add 99.04.17
    Public Const IDS_PRNEXE_SET_FUNC_TAB_TRACE_INITVAL As Short = 183    '--- Add 99.04.17

    ''' <summary>
    ''' The drive labels run from 184 to 204 in one unbroken block.
    ''' </summary>
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_LABEL As Short = 184
    Public Const IDS_PRNEXE_FRM_REPLACE_RESULT_LABEL As Short = 185
    ''' <summary>
    ''' The base and target drive labels keep the same order, so each TRGT ID equals its BASE ID
    ''' plus 6. For example, BASE_INV 186 pairs with TRGT_INV 192.
    ''' </summary>
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_BASE_INV As Short = 186
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_BASE_TYPE As Short = 187
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_BASE_MODEL As Short = 188
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_BASE_UNIT As Short = 189
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_BASE_SOFT As Short = 190
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_BASE_CTRL As Short = 191
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_TRGT_INV As Short = 192
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_TRGT_TYPE As Short = 193
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_TRGT_MODEL As Short = 194
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_TRGT_UNIT As Short = 195
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_TRGT_SOFT As Short = 196
    Public Const IDS_PRNEXE_FRM_REPLACE_DRIVE_TRGT_CTRL As Short = 197
    Public Const IDS_PRNEXE_FRM_REPLACE_RESULT_TITLE As Short = 198
    ''' <summary>
    ''' The result columns alternate number and value for base, then for target, from 199 to 202.
    ''' </summary>
    Public Const IDS_PRNEXE_FRM_REPLACE_RESULT_BASE_NO As Short = 199
    Public Const IDS_PRNEXE_FRM_REPLACE_RESULT_BASE_VAL As Short = 200
    Public Const IDS_PRNEXE_FRM_REPLACE_RESULT_TRGT_NO As Short = 201
    Public Const IDS_PRNEXE_FRM_REPLACE_RESULT_TRGT_VAL As Short = 202
    Public Const IDS_PRNEXE_FRM_REPLACE_RESULT_OTHER As Short = 203
    ''' <summary>
    ''' The highest ID in the module, at 204.
    ''' </summary>
    Public Const IDS_PRNEXE_FRM_DATE_LABEL As Short = 204

    ' End
End Module
