' Declares the record shapes used for an options file and for per-feature print data: file and
' feature headers, sender details, trace and oscilloscope settings, parameter tables and replacer
' results. Displayed values are held as Strings and the option and header fields as Shorts; Option
' Strict Off lets filling code assign between them with implicit conversion. The structures nest,
' for example OPTION_FILE embeds one HEADER plus option flags per feature. Arrays inside these
' structures start as Nothing and must be sized first, through OPTION_FILE.Initialize or by a
' ReDim in the code that fills them.
Option Strict Off
Option Explicit On 
Module [Type]
	'** ファイルヘッダー
	Structure FILE_HEAD
		Dim FileSpec As Short
		Dim FileType As String
		Dim MadeBy As String
		Dim DateTime As String
		Dim MechaInfo As String
		Dim File As String
	End Structure
	
	''' <summary>
	''' A Structure is a value type, so assigning one OPTION_FILE to another copies its fields, but
	''' User is an array reference and both copies then share the same entries.
	''' </summary>
	Structure OPTION_FILE
		Dim FileSpec As Short
		Dim FileType As String
		Dim MadeBy As String
		Dim DateTime As String
		Dim Cover As Short
		Dim SelectCover As Short
		Dim DrowCorp As String
		Dim DrowSect As String
		Dim DrowName As String
		Dim DrowEmail As String
		Dim DrowZip As String
		Dim DrowAdr As String
		Dim DrowTEL As String
		Dim DrowFAX As String
		Dim DrowLogo As String
		''' <summary>
		''' VBFixedArray(2) sets an upper bound of 2, meaning three SEND_USER entries (0, 1, 2), and
		''' fixes that length for the Visual Basic file functions; it does not allocate the array.
		''' </summary>
		<VBFixedArray(2)> Dim User() As SEND_USER
		Dim GreetingCnt As Short
		Dim Greeting As String
		Dim ColorType As Short
        Dim UserHeader As HEADER									'依頼元ヘッダー情報
        Dim UserOption As USER_OPTION                               '依頼元オプション情報
        Dim TraceHeader As HEADER                                  'ﾄﾚｰｽ機能ヘッダー情報
		Dim TraceOption As TRACE_OPTION
		Dim UserCompareHeader As HEADER
		Dim OscilloHeader As HEADER										'オシロスコープ機能ヘッダー情報
		Dim OscilloOption As OSCILLO_OPTION							'オシロスコープ機能オプション情報
		Dim ReplacerResultHeader As HEADER								'パーツリプレイサ機能ヘッダー情報

		''' <summary>
		''' Call before indexing User, which is Nothing until then. ReDim without Preserve allocates
		''' indices 0 to 2 to match the attribute bound, and calling it again discards any sender
		''' entries already stored.
		''' </summary>
		Public Sub Initialize()
			ReDim User(2)
		End Sub
	End Structure
	
	Structure SEND_USER
		Dim UserTitle As String
		Dim UserCorp As String
		Dim UserSect As String
		Dim UserName As String
		Dim UserAdr As String
	End Structure
	
    ''' <summary>
    ''' OPTION_FILE holds five of these, one each for user, trace, user compare, oscilloscope and
    ''' replacer result, so a change here affects every feature section.
    ''' </summary>
    Structure HEADER									 '機能項目ヘッダー情報
        Dim Title As Short
        Dim [Type] As Short
        Dim PrnDate As Short
        Dim FileName As Short
        Dim Page As Short
        Dim TitleName As String
    End Structure
	
	Structure NAME_VAL
		Dim Name As String
		Dim Value As String
	End Structure
	
	Structure NAME_VAL_UNIT
		Dim Name As String
		Dim Value As String
		Dim Unit As String
	End Structure
	
	Structure OPINFO
		Dim lSelect As Integer
		Dim strOpTitle As String
		Dim strName As String
		Dim strVal As String
	End Structure
	
	Structure OSCILLO_F
		Dim OscilloGraphC As String
		Dim OscilloGraph As String
		Dim OscilloNoteC As String
		Dim OscilloNote As String
		Dim CursolSelect As Short
		Dim CursolInfo1 As CURSOL
		Dim CursolInfo2 As CURSOL
		Dim StartTime As NAME_VAL
		Dim DispData As NAME_VAL
	End Structure
	
	Structure CURSOL
		Dim CurA As String
		Dim CurB As String
		Dim B_A As String
		Dim Name As String
	End Structure
	
	Structure OSCILLO_OPTION
		Dim MonInfo As Short
		Dim UserPrm As Short
		Dim Name As Short
		Dim Switch As Short
		Dim Unit As Short
		Dim [Default] As Short
		Dim Comment As Short
	End Structure
	
	''' <summary>
	''' ReplacerResultNum sits apart from ReplacerResultData, which starts as Nothing; whoever fills
	''' the list must ReDim the array and set the count, since nothing here keeps them in step.
	''' </summary>
	Structure REPLACER_RESULT_F
        ''' <summary>
        ''' Five base and five target strings are separate numbered fields rather than an array, so
        ''' a sixth needs a new field.
        ''' </summary>
        Dim HEADER_DRIVEINFO As REPLACER_RESULT_DRIVEINFO
		''' <summary>
		''' Header reuses the row type REPLACER_RESULT_LIST, so heading cells and data cells line up
		''' field for field.
		''' </summary>
		Dim Header As REPLACER_RESULT_LIST
		Dim ReplacerResultNum As Short
		Dim ReplacerResultData() As REPLACER_RESULT_DATA
	End Structure
	
	Structure REPLACER_RESULT_DATA
		Dim Data As REPLACER_RESULT_LIST
	End Structure
	
    Structure REPLACER_RESULT_DRIVEINFO
        Dim strBase1 As String
        Dim strBase2 As String
        Dim strBase3 As String
        Dim strBase4 As String
        Dim strBase5 As String
        Dim strTarget1 As String
        Dim strTarget2 As String
        Dim strTarget3 As String
        Dim strTarget4 As String
        Dim strTarget5 As String
    End Structure

    Structure REPLACER_RESULT_LIST
		Dim strResult As String
		Dim strBaseNo As String
		Dim strBaseValue As String
		Dim strTargetNo As String
		Dim strTargetValue As String
		Dim strOther As String
	End Structure
	
	Structure SWITCH_NAME
		Dim No As String
		Dim Value As String
		Dim [Default] As String
		Dim Name As String
	End Structure
	
	''' <summary>
	''' Each switch has exactly four value slots, Switch0Value to Switch3Value; unused slots keep
	''' Nothing strings.
	''' </summary>
	Structure SWITCH_PRM
		Dim SwitchName As SWITCH_NAME
		Dim Switch0Value As SWITCH_VALUE
		Dim Switch1Value As SWITCH_VALUE
		Dim Switch2Value As SWITCH_VALUE
		Dim Switch3Value As SWITCH_VALUE
	End Structure
	
	Structure SWITCH_VALUE
		Dim pos As String
		Dim size As String
		Dim Value As String
		Dim [Default] As String
		Dim Name As String
	End Structure
	
	''' <summary>
	''' Cursors, data traces and I/O traces are fixed at three fields each, and the trigger type,
	''' level and edge are repeated as a second set.
	''' </summary>
	Structure TRACE_F
		Dim TraceGraphC As String
		Dim TraceGraph As String
		Dim TraceNoteC As String
		Dim TraceNote As String
		Dim TraceIONoteC As String
		Dim TraceIONote As String
		Dim CursolSelect As Short
		Dim CursolInfo1 As CURSOL
		Dim CursolInfo2 As CURSOL
		Dim CursolInfo3 As CURSOL
		Dim OptionInfo As OPINFO
		Dim OverlapMode As Short
		Dim OverlapNum As Short
		Dim DataTrace1 As NAME_VAL_UNIT
		Dim DataTrace2 As NAME_VAL_UNIT
		Dim DataTrace3 As NAME_VAL_UNIT
		Dim IOTrace1 As NAME_VAL_UNIT
		Dim IOTrace2 As NAME_VAL_UNIT
		Dim IOTrace3 As NAME_VAL_UNIT
		Dim TriggerType As NAME_VAL
		Dim TriggerLevel As NAME_VAL
		Dim EdgeType As NAME_VAL
		Dim TriggerType2 As NAME_VAL
		Dim TriggerLevel2 As NAME_VAL
		Dim EdgeType2 As NAME_VAL
		Dim TriggerCond As NAME_VAL
		Dim PreTrigger As NAME_VAL
		Dim SamplingCycle As NAME_VAL
	End Structure
	
    Structure TRACE_OPTION
        Dim Trigger As Short
        Dim DataDate As Short
        Dim UserPrm As Short
        Dim Name As Short
        Dim Switch As Short
        Dim Unit As Short
        Dim [Default] As Short
        Dim Comment As Short
        Dim OverlapData As Short
    End Structure
	
	''' <summary>
	''' Header's fields mirror USER_NAME (No, Name) joined with USER_COMPARE_VALUE (Value, Unit,
	''' DriveValue, DriveUnit), giving one heading cell per row field; CompareNum and ComparePrm
	''' follow the same count-plus-unsized-array pattern.
	''' </summary>
	Structure USER_COMPARE_G
        Dim Header As USER_COMPARE_LIST
		Dim CompareNum As Short
		Dim ComparePrm() As USER_COMPARE_PRM
	End Structure
	
	Structure USER_COMPARE_LIST
		Dim Number As String
		Dim Name As String
		Dim Value As String
		Dim Unit As String
		Dim DriveValue As String
		Dim DriveUnit As String
	End Structure
	
	Structure USER_COMPARE_PRM
		Dim UserName As USER_NAME
		Dim CompareValue As USER_COMPARE_VALUE
	End Structure
	
	Structure USER_COMPARE_VALUE
		Dim Value As String
		Dim Unit As String
		Dim DriveValue As String
		Dim DriveUnit As String
	End Structure
	
    Structure USER_NAME
        Dim No As String
        Dim Name As String
    End Structure
	
	Structure USER_OPTION
		Dim Name As Short
		Dim Switch As Short
		Dim Unit As Short
		Dim [Default] As Short
		Dim Comment As Short
	End Structure
	
	Structure USER_PRM
		Dim UserName As USER_NAME
		Dim UserValue As USER_VALUE
	End Structure
	
	''' <summary>
	''' Holds two separate count-and-array pairs plus a CommentCnt next to a single Comment string;
	''' both arrays start as Nothing and must be sized before use.
	''' </summary>
	Structure USER_PRM_G
		Dim UserNum As Short
		Dim UserPrm() As USER_PRM
		Dim SwitchNum As Short
		Dim SwitchPrm() As SWITCH_PRM
		Dim CommentCnt As Short
		Dim Comment As String
	End Structure
	
	Structure USER_VALUE
		Dim Value As String
		Dim [Default] As String
		Dim Unit As String
	End Structure
End Module
