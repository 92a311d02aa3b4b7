' Starts a print-settings program from command-line arguments and allows only one running copy. It
' reads install paths and the language from the registry, loads a localized string file and a
' saved print-option file (or built-in defaults), then shows the settings form modally until the
' form reference is cleared. Errors go through DspError, which beeps, shows a localized message
' and ends through EndPG; EndPG deletes temporary .tmp and .emf files before stopping the process.
' Text limits are counted in Shift_JIS bytes, so a double-byte character uses two. Main keeps a
' fixed order: m_application before GetFilePath, paths before SetInitialData, and the string table
' before the default option titles.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Imports WellaVia.Type
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module MainModule

    Sub Main()
        '2重起動の禁止
        If UBound(System.Diagnostics.Process.GetProcessesByName( _
                  System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            EndPG()
        End If

        Dim PrtDLG As Windows.Forms.PrintDialog
        Dim CmdParam As Object

        ' Arguments fill elements 1 to 4 and element 0 stays empty: 1 is the module name, 2 is a
        ' help file name or "none", 3 is the help ID and 4 is the application ID.
        CmdParam = GetCommandLine(4)
        ' DspError always ends the program, so nothing after it runs when fewer than four arguments
        ' are given.
        If UBound(CmdParam) < 4 Then
            Call DspError(1)
        End If
        ' This must be set before GetFilePath, which accepts only conDriveWizardID and otherwise
        ' ends with error 1.
        m_application = CInt(CmdParam(4))
        ' GetFilePath leaves m_strPathHELP as the help folder ending in a backslash, so the file
        ' name from argument 2 can be appended directly.
        Call GetFilePath()
        m_strExecModule = CmdParam(1)
        If (CmdParam(2) <> "none") Then
            m_strPathHELP = m_strPathHELP + CmdParam(2)
            m_lHelpID = CmdParam(3)
            ' A help file that does not exist clears both help values, so the rest of the program
            ' treats it the same as "none".
            If System.IO.File.Exists(m_strPathHELP) = False Then
                m_strPathHELP = Nothing
                m_lHelpID = Nothing
            End If
        Else
            m_strPathHELP = Nothing
            m_lHelpID = Nothing
        End If

        ' When the module name is "PrnSetting", the printer check is skipped entirely.
        If (m_strExecModule <> "PrnSetting") Then
            'VB.NET時点ではPrnSetting.frmを表示せず、PrnSetting.frmから実行された場合

            PrtDLG = New Windows.Forms.PrintDialog()
            PrtDLG.PrinterSettings = New System.Drawing.Printing.PrinterSettings

            'コントロールパネル[プリンタとFAX]で、プリンタ設定がなされているかチェック する。
            If PrtDLG.PrinterSettings.IsValid = False Then
                PrtDLG.ShowDialog()
                '未登録、未設定でプリントダイアログの"キャンセル"が押された場合
                Call EndPG() '強制終了
            End If
        End If

        ' SetInitialData builds its file names from m_strPathDAT and m_strPathTMP, so it needs the
        ' paths that GetFilePath set.
        Call SetInitialData()

        m_PreviewInstance = New PrintPreview()

        ' DispForm keeps showing whatever m_objDispForm refers to, so this assignment chooses the
        ' first form.
        m_objDispForm = PrintSetting.DefInstance

        Call DispForm()
    End Sub

    ''' <summary>
    ''' Returns True (-1 as an Integer) when the text fits in nLineCnt lines of nChrCnt bytes each,
    ''' as counted by GetLineCnt. Otherwise it shows string 142, moves focus back to the control and
    ''' returns 0.
    ''' </summary>
    Function ChkLineCnt(ByRef nLineCnt As Short, ByRef nChrCnt As Short, ByRef objText As Object) As Integer
        '行数算出
        Dim linechk As Short

        linechk = GetLineCnt(objText.Text, nChrCnt)
        If linechk > nLineCnt Then
            MsgBox(m_strStringRes(142), MsgBoxStyle.OKOnly)
            objText.Focus()
            ChkLineCnt = 0
        Else
            ChkLineCnt = True
        End If
    End Function

    ''' <summary>
    ''' Checks the Shift_JIS byte length of the control's text. When the text fits, MaxLength is set
    ''' to nChrCnt and True is returned. Otherwise the text is trimmed one character at a time until
    ''' it fits, MaxLength is adjusted and 0 is returned. For example, with a limit of 5, "あいう" (6
    ''' bytes) becomes "あい" (4 bytes).
    ''' </summary>
    Function ChkChrCnt(ByRef nChrCnt As Short, ByRef objText As Object) As Integer
        ' Errors raised by late-bound members on objText are ignored here.
        On Error Resume Next

        Dim strData As String
        strData = objText.Text
        If System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(strData) > nChrCnt Then
        Else
            ChkChrCnt = True
            objText.MaxLength = nChrCnt
            Exit Function
        End If
        'オーバ－
        MsgBox(m_strStringRes(142), MsgBoxStyle.OKOnly)
        While (System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(strData) > nChrCnt)
            strData = Left(strData, Len(strData) - 1)
        End While

        objText.Text = strData
        ' MaxLength counts characters, not bytes. At exactly the limit no more typing is allowed;
        ' below it, one more character is allowed. In the example above, "あい" gets a MaxLength of
        ' 3.
        If System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(strData) = nChrCnt Then
            objText.MaxLength = Len(strData)
        Else
            objText.MaxLength = Len(strData) + 1
        End If
        ChkChrCnt = 0

        objText.Focus()
    End Function

    ''' <summary>
    ''' Makes the same byte check as ChkChrCnt but leaves the text, MaxLength and focus alone. It
    ''' only warns with string 142 and returns 0, or returns True when the text fits.
    ''' </summary>
    Function ChkChrCntInCover(ByRef nChrCnt As Short, ByRef objText As Object) As Integer
        On Error Resume Next

        Dim strData As String
        strData = objText.Text
        If System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(strData) > nChrCnt Then
        Else
            ChkChrCntInCover = True
            Exit Function
        End If
        'オーバ－
        MsgBox(m_strStringRes(142), MsgBoxStyle.OKOnly)
        ChkChrCntInCover = 0
    End Function

    ''' <summary>
    ''' Takes the first line out of strBuff and leaves the remainder in it. Each CR is taken to be
    ''' followed by one more character (the LF), which is dropped along with it. For example, "ab"
    ''' &amp; vbCrLf &amp; "cd" returns "ab" and leaves "cd". Without a CR, the whole buffer is
    ''' returned and strBuff becomes empty.
    ''' </summary>
    Function GetNextLine(ByRef strBuff As String) As String
        Dim nPos As Integer
        Dim strWork As String

        nPos = InStr(strBuff, vbCr)
        If nPos = 0 Then
            strWork = strBuff
            strBuff = vbNullString
        Else
            strWork = Left(strBuff, nPos - 1)
            strBuff = Right(strBuff, Len(strBuff) - nPos - 1)
        End If
        GetNextLine = strWork
    End Function

    ''' <summary>
    ''' ErrNo selects the message: 0 is string 103, 1 to 20 are strings 104 to 123, and 21 is string
    ''' 137. String 103 is always added as a second line, and string 138 is used as the title. For
    ''' example, ErrNo 19 shows string 122 and then string 103.
    ''' </summary>
    Sub DspError(ByRef ErrNo As Short)
        Dim strError As Object
        ' Before the language file is read there is no message to show, and the program just ends.
        If m_strStringRes Is Nothing Then Call EndPG()
        strError = New Object() {m_strStringRes(103), m_strStringRes(104), m_strStringRes(105), m_strStringRes(106), m_strStringRes(107), m_strStringRes(108), m_strStringRes(109), m_strStringRes(110), m_strStringRes(111), m_strStringRes(112), m_strStringRes(113), m_strStringRes(114), m_strStringRes(115), m_strStringRes(116), m_strStringRes(117), m_strStringRes(118), m_strStringRes(119), m_strStringRes(120), m_strStringRes(121), m_strStringRes(122), m_strStringRes(123), m_strStringRes(137)}

        Beep()
        Beep()
        Beep()
        Beep()
        Beep()
        MsgBox(strError(ErrNo) + Chr(10) + strError(0), MsgBoxStyle.OKOnly, m_strStringRes(138))
        Call EndPG()
    End Sub

    ''' <summary>
    ''' m_strPathTMP is empty until GetFilePath runs, so no files are deleted before that. On Error
    ''' Resume Next lets a missing file or folder pass, and End then stops the process at once.
    ''' </summary>
    Sub EndPG()
        On Error Resume Next
        If m_strPathTMP <> vbNullString Then
            Kill(m_strPathTMP & "*.tmp")
            Kill(m_strPathTMP & "*.emf")
        End If
        End
    End Sub

    ''' <summary>
    ''' Splits Command() into arguments at spaces and tabs, with no special handling of quotes, into
    ''' elements 1 to MaxArgs. MaxArgs defaults to 10. For example, "Mod none 0 1" gives "Mod",
    ''' "none", "0" and "1" in elements 1 to 4, with an upper bound of 4. An empty command line
    ''' gives an upper bound of 0.
    ''' </summary>
    Private Function GetCommandLine(Optional ByRef MaxArgs As Object = Nothing) As Object
        If IsNothing(MaxArgs) Then
            MaxArgs = 10
        End If
        Dim CmdLine(0 To MaxArgs) As Object
        Dim CurChar As Object
        Dim i As Object = 0
        Dim NewArgFlag As Object = False
        Dim X, CommandStr As Object
        Dim Length As Object

        CommandStr = Command()   ' Get command line.
        Length = Len(CommandStr)
        For X = 1 To Length      ' Go thru each character.
            CurChar = Mid(CommandStr, CInt(X), 1)
            'Orgnize Command Line(Space,Tab,Argument)
            If (CurChar <> " " And CurChar <> vbTab) Then  ' Not a space or tab.
                If Not NewArgFlag Then   ' If not at new arg.
                    ' Arguments beyond MaxArgs are ignored. The loop stops only when another
                    ' argument begins after MaxArgs arguments have been collected.
                    If i = MaxArgs Then Exit For  ' Stop if too many arguments.
                    i += 1        ' Set up to gather next argument.
                    NewArgFlag = True ' New arg.
                End If
                ' Each element starts as Nothing, and characters are appended to it until the next
                ' space or tab.
                CmdLine(CInt(i)) += CurChar    ' Add character to current arg.
            Else        ' Is a space or tab.
                NewArgFlag = False    ' Ready for new arg.
            End If
        Next
        ' Get rid of any extra array elements caused by parsing.
        ReDim Preserve CmdLine(CInt(i))
        GetCommandLine = VB6.CopyArray(CmdLine)
    End Function

    Private Sub SetInitialData()
        Dim sFileName As String
        Dim nRtn As Integer
        Dim InitOption As OPTION_FILE

        ' Resets every option field to its default value before it is loaded from a file or filled
        ' with defaults.
        m_FilePrintOption = InitOption

        ' The localized string file in the language folder is used when present; otherwise the
        ' initial string file is read. Either one fills the string table that the default option
        ' titles and DspError rely on.
        sFileName = m_strPathDAT & "WellaViaLoc.rcf"
        nRtn = FindFile(sFileName)
        If nRtn <> 0 Then
            '言語リソースファイル入力とセットアップ
            Call ReadLocalizeString()
        Else
            '言語リソースファイル入力とセットアップ
            Call InitialResString()
        End If

        ' A print-option file saved in the per-user temporary folder takes precedence over the
        ' built-in defaults.
        sFileName = m_strPathTMP & "PrintOption.ToT"
        nRtn = FindFile(sFileName)
        If nRtn <> 0 Then
            'オプション設定ファイルの入力セット
            Call ReadPrintOption()
        Else
            Call InitialPrintOption()
        End If

        ' Run counters are reset at every start and are not taken from the option file.
        m_nTraceOverlap = 0
        m_nTraceOverlapNum = 0
        m_nPrintComp = 0

        m_strTOC = ""

    End Sub

    Private Sub ReadLocalizeString()
        Dim strLog As String

        ' ReadFile returns -1 when the file cannot be read. Either that or a 0 result from
        ' SetLocalize_PrnExe ends the program with error 19.
        m_nTotal = ReadFile(m_strPathDAT & "WellaViaLoc.rcf")
        If m_nTotal < 0 Then
            Call DspError(19)
        End If
        If SetLocalize_PrnExe() = 0 Then
            Call DspError(19)
        End If
    End Sub

    Private Sub InitialResString()
        Dim strLog As String

        ' Same as ReadLocalizeString, using the initial string file and error 20.
        m_nTotal = ReadFile(m_strPathDAT & "WellaViaLocInit.rcf")
        If m_nTotal < 0 Then
            Call DspError(20)
        End If
        If SetLocalize_PrnExe() = 0 Then
            Call DspError(20)
        End If
    End Sub

    Private Function ReadPrintOption() As Integer
        ' Any failure ends the program with error 10 through DspError, so this function returns
        ' only True.
        m_nTotal = ReadFile(m_strPathTMP & "PrintOption.ToT")
        If m_nTotal < 0 Then
            Call DspError(10)
        End If
        If SetDataTbl_PrintOption() = 0 Then
            Call DspError(10)
        End If
        ReadPrintOption = True
    End Function

    ''' <summary>
    ''' Returns True (-1 as an Integer) when Dir finds a match and 0 otherwise. An empty name
    ''' returns 0 without calling Dir. Because Dir accepts wildcards, a pattern that matches any
    ''' file also counts as found.
    ''' </summary>
    Function FindFile(ByRef strFileName As String) As Integer
        If strFileName = "" Then
            FindFile = 0
            Exit Function
        End If
        If Dir(strFileName) = vbNullString Then
            FindFile = 0
        Else
            FindFile = True
        End If
    End Function

    Private Sub InitialPrintOption()
        '送信日付取得
        Dim n As Short

        ' Creates User with elements 0 to 2, which matches the three User blocks that
        ' SavePrintOption writes.
        m_FilePrintOption.User = New SEND_USER(2) {}
        m_FilePrintOption.FileSpec = 2
        m_FilePrintOption.FileType = "PrintOption TmpFile For Print"
        m_FilePrintOption.MadeBy = "DriveWizard Plus Ver2.01"
        ' The time stamp records when these defaults were created, not when the options were last
        ' saved.
        m_FilePrintOption.DateTime = VB6.Format(Today, "yyyy/mm/dd ") _
                                   & VB6.Format(TimeOfDay, "hh:mm:ss")
        m_FilePrintOption.Cover = 0
        m_FilePrintOption.SelectCover = 0
        m_FilePrintOption.DrowCorp = ""
        m_FilePrintOption.DrowSect = ""
        m_FilePrintOption.DrowName = ""
        m_FilePrintOption.DrowEmail = ""
        m_FilePrintOption.DrowZip = ""
        m_FilePrintOption.DrowAdr = ""
        m_FilePrintOption.DrowTEL = ""
        m_FilePrintOption.DrowFAX = ""
        m_FilePrintOption.DrowLogo = ""
        For n = 0 To 2
            m_FilePrintOption.User(n).UserTitle = ""
            m_FilePrintOption.User(n).UserCorp = ""
            m_FilePrintOption.User(n).UserSect = ""
            m_FilePrintOption.User(n).UserName = ""
            m_FilePrintOption.User(n).UserAdr = ""
        Next
        m_FilePrintOption.GreetingCnt = 0
        m_FilePrintOption.Greeting = ""

        m_FilePrintOption.UserHeader.Title = 1
        m_FilePrintOption.UserHeader.Type = 1
        m_FilePrintOption.UserHeader.PrnDate = 1
        m_FilePrintOption.UserHeader.FileName = 1
        m_FilePrintOption.UserHeader.Page = 1
        ' The header titles come from the string table, so a language file must already be loaded
        ' when this runs.
        m_FilePrintOption.UserHeader.TitleName = m_strStringRes(124)

        m_FilePrintOption.UserOption.Name = 1
        m_FilePrintOption.UserOption.Switch = 1
        m_FilePrintOption.UserOption.Unit = 1
        m_FilePrintOption.UserOption.Default = 1
        m_FilePrintOption.UserOption.Comment = 0

        m_FilePrintOption.TraceHeader.Title = 1
        m_FilePrintOption.TraceHeader.Type = 1
        m_FilePrintOption.TraceHeader.PrnDate = 1
        m_FilePrintOption.TraceHeader.FileName = 1
        m_FilePrintOption.TraceHeader.Page = 1
        m_FilePrintOption.TraceHeader.TitleName = m_strStringRes(147)

        m_FilePrintOption.TraceOption.OverlapData = 1
        m_FilePrintOption.TraceOption.Trigger = 1
        m_FilePrintOption.TraceOption.DataDate = 1
        m_FilePrintOption.TraceOption.UserPrm = 0
        m_FilePrintOption.TraceOption.Name = 0
        m_FilePrintOption.TraceOption.Switch = 0
        m_FilePrintOption.TraceOption.Unit = 0
        m_FilePrintOption.TraceOption.Default = 0
        m_FilePrintOption.TraceOption.Comment = 1

        m_FilePrintOption.UserCompareHeader.Title = 1
        m_FilePrintOption.UserCompareHeader.Type = 1
        m_FilePrintOption.UserCompareHeader.PrnDate = 1
        m_FilePrintOption.UserCompareHeader.FileName = 1
        m_FilePrintOption.UserCompareHeader.Page = 1
        m_FilePrintOption.UserCompareHeader.TitleName = m_strStringRes(125)

        m_FilePrintOption.OscilloHeader.Title = 1
        m_FilePrintOption.OscilloHeader.Type = 1
        m_FilePrintOption.OscilloHeader.PrnDate = 1
        m_FilePrintOption.OscilloHeader.FileName = 1
        m_FilePrintOption.OscilloHeader.Page = 1
        m_FilePrintOption.OscilloHeader.TitleName = m_strStringRes(139)

        m_FilePrintOption.OscilloOption.MonInfo = 1
        m_FilePrintOption.OscilloOption.UserPrm = 1
        m_FilePrintOption.OscilloOption.Name = 1
        m_FilePrintOption.OscilloOption.Switch = 0
        m_FilePrintOption.OscilloOption.Unit = 1
        m_FilePrintOption.OscilloOption.Default = 1
        m_FilePrintOption.OscilloOption.Comment = 1

        ' ＤＢＳＴによる置き換え結果印刷の初期化
        m_FilePrintOption.ReplacerResultHeader.Title = 1
        m_FilePrintOption.ReplacerResultHeader.Type = 0
        m_FilePrintOption.ReplacerResultHeader.PrnDate = 1
        m_FilePrintOption.ReplacerResultHeader.FileName = 0
        m_FilePrintOption.ReplacerResultHeader.Page = 1
        m_FilePrintOption.ReplacerResultHeader.TitleName = m_strStringRes(143)

        m_FilePrintOption.ColorType = 0

    End Sub

    Function ReadFile(ByRef strFileName As String) As Integer
        On Error GoTo errrtn
        Dim strWork As String
        Dim nCnt As Integer

        Dim i As Integer

        ' Uses file number 1. The file is read twice: the first pass counts lines, then Seek
        ' returns to the start and the second pass stores them.
        FileOpen(1, strFileName, OpenMode.Input)
        nCnt = 0
        While Not EOF(1)
            strWork = LineInput(1)
            nCnt = nCnt + 1
            strWork = vbNullString
        End While
        ' m_strBuff is sized nCnt + 1 so that one empty element follows the last line. For
        ' example, a three-line file fills elements 0 to 2, leaves element 3 empty and returns 3.
        ' An empty file returns 0 with a single empty element.
        ReDim m_strBuff(nCnt)

        Seek(1, 1)
        i = 0
        While Not EOF(1)
            strWork = LineInput(1)
            m_strBuff(i) = strWork
            strWork = vbNullString
            i = i + 1
        End While
        m_strBuff(nCnt) = vbNullString
        FileClose(1)
        ReadFile = nCnt
        Exit Function

errrtn:
        '存在しない、使えない場合は初期設定
        ReadFile = -1
    End Function

    ''' <summary>
    ''' Takes the first comma-separated field out of strBuff and removes it and its comma from the
    ''' buffer. For example, "1,0,Title" returns "1" and leaves "0,Title". Without a comma, the
    ''' whole buffer is returned and strBuff becomes empty.
    ''' </summary>
    Function GetNextParam(ByRef strBuff As String) As String
        Dim nPos As Integer
        Dim strWork As String

        nPos = InStr(strBuff, ",")
        If nPos = 0 Then
            strWork = strBuff
            strBuff = vbNullString
        Else
            strWork = Left(strBuff, nPos - 1)
            strBuff = Right(strBuff, Len(strBuff) - nPos)
        End If
        GetNextParam = strWork
    End Function

    Function SavePrintOption(ByRef strFileName As String) As Integer
        On Error GoTo errrtn

        If FindFile(m_strPathTMP & "PrintOption.ToT") Then
            Kill(strFileName)
        End If
        ' FileSpec is always written as 2, whatever value was loaded.
        m_FilePrintOption.FileSpec = 2
        FileOpen(1, strFileName, OpenMode.Output)
        PrintLine(1, "File-Spec," & CStr(m_FilePrintOption.FileSpec))
        PrintLine(1, "FileType," & m_FilePrintOption.FileType)
        PrintLine(1, "Made-by," & m_FilePrintOption.MadeBy)
        PrintLine(1, "DateTime," & m_FilePrintOption.DateTime)
        PrintLine(1, "Cover," & CStr(m_FilePrintOption.Cover))
        PrintLine(1, "SelectCover," & CStr(m_FilePrintOption.SelectCover))
        PrintLine(1, "DrowCorp," & m_FilePrintOption.DrowCorp)
        ' Fields that can hold several lines go through ChgCRLF so that each value stays on a
        ' single file line. They need RestoreCRLF when read back.
        PrintLine(1, "DrowSect," & ChgCRLF(m_FilePrintOption.DrowSect))
        PrintLine(1, "DrowName," & m_FilePrintOption.DrowName)
        PrintLine(1, "DrowEmail," & m_FilePrintOption.DrowEmail)
        PrintLine(1, "DrowZip," & m_FilePrintOption.DrowZip)
        PrintLine(1, "DrowAdr," & ChgCRLF(m_FilePrintOption.DrowAdr))
        PrintLine(1, "DrowTEL," & m_FilePrintOption.DrowTEL)
        PrintLine(1, "DrowFAX," & m_FilePrintOption.DrowFAX)
        PrintLine(1, "DrowLogo," & m_FilePrintOption.DrowLogo)
        PrintLine(1, "User1Title," & m_FilePrintOption.User(0).UserTitle)
        PrintLine(1, "User1Corp," & m_FilePrintOption.User(0).UserCorp)
        PrintLine(1, "User1Sect," & ChgCRLF(m_FilePrintOption.User(0).UserSect))
        PrintLine(1, "User1Name," & m_FilePrintOption.User(0).UserName)
        PrintLine(1, "User1Adr," & ChgCRLF(m_FilePrintOption.User(0).UserAdr))
        PrintLine(1, "User2Title," & m_FilePrintOption.User(1).UserTitle)
        PrintLine(1, "User2Corp," & m_FilePrintOption.User(1).UserCorp)
        PrintLine(1, "User2Sect," & ChgCRLF(m_FilePrintOption.User(1).UserSect))
        PrintLine(1, "User2Name," & m_FilePrintOption.User(1).UserName)
        PrintLine(1, "User2Adr," & ChgCRLF(m_FilePrintOption.User(1).UserAdr))
        PrintLine(1, "User3Title," & m_FilePrintOption.User(2).UserTitle)
        PrintLine(1, "User3Corp," & m_FilePrintOption.User(2).UserCorp)
        PrintLine(1, "User3Sect," & ChgCRLF(m_FilePrintOption.User(2).UserSect))
        PrintLine(1, "User3Name," & m_FilePrintOption.User(2).UserName)
        PrintLine(1, "User3Adr," & ChgCRLF(m_FilePrintOption.User(2).UserAdr))
        PrintLine(1, "GreetingCnt," & CStr(m_FilePrintOption.GreetingCnt))
        PrintLine(1, "Greeting," & ChgCRLF(m_FilePrintOption.Greeting))

        ' Print adds no line break, so each group becomes one line such as
        ' "UserHeader,1,1,1,1,1,Title". The title is last because it may contain commas.
        Print(1, "UserHeader," & CStr(m_FilePrintOption.UserHeader.Title))
        Print(1, "," & CStr(m_FilePrintOption.UserHeader.Type))
        Print(1, "," & CStr(m_FilePrintOption.UserHeader.PrnDate))
        Print(1, "," & CStr(m_FilePrintOption.UserHeader.FileName))
        Print(1, "," & CStr(m_FilePrintOption.UserHeader.Page))
        PrintLine(1, "," & m_FilePrintOption.UserHeader.TitleName)

        Print(1, "UserOption," & CStr(m_FilePrintOption.UserOption.Name))
        Print(1, "," & CStr(m_FilePrintOption.UserOption.Switch))
        Print(1, "," & CStr(m_FilePrintOption.UserOption.Unit))
        Print(1, "," & CStr(m_FilePrintOption.UserOption.Default))
        PrintLine(1, "," & CStr(m_FilePrintOption.UserOption.Comment))

        Print(1, "TraceHeader," & CStr(m_FilePrintOption.TraceHeader.Title))
        Print(1, "," & CStr(m_FilePrintOption.TraceHeader.Type))
        Print(1, "," & CStr(m_FilePrintOption.TraceHeader.PrnDate))
        Print(1, "," & CStr(m_FilePrintOption.TraceHeader.FileName))
        Print(1, "," & CStr(m_FilePrintOption.TraceHeader.Page))
        PrintLine(1, "," & m_FilePrintOption.TraceHeader.TitleName)

        ' Trigger is written first and OverlapData last on this line, and ColorType gets its own
        ' line right after it. Whatever reads the file must follow this order.
        Print(1, "TraceOption," & CStr(m_FilePrintOption.TraceOption.Trigger))
        Print(1, "," & CStr(m_FilePrintOption.TraceOption.DataDate))
        Print(1, "," & CStr(m_FilePrintOption.TraceOption.UserPrm))
        Print(1, "," & CStr(m_FilePrintOption.TraceOption.Name))
        Print(1, "," & CStr(m_FilePrintOption.TraceOption.Switch))
        Print(1, "," & CStr(m_FilePrintOption.TraceOption.Unit))
        Print(1, "," & CStr(m_FilePrintOption.TraceOption.Default))
        Print(1, "," & CStr(m_FilePrintOption.TraceOption.Comment))
        PrintLine(1, "," & CStr(m_FilePrintOption.TraceOption.OverlapData))
        PrintLine(1, "ColorType," & CStr(m_FilePrintOption.ColorType))

        Print(1, "UserCompareHeader," & CStr(m_FilePrintOption.UserCompareHeader.Title))
        Print(1, "," & CStr(m_FilePrintOption.UserCompareHeader.Type))
        Print(1, "," & CStr(m_FilePrintOption.UserCompareHeader.PrnDate))
        Print(1, "," & CStr(m_FilePrintOption.UserCompareHeader.FileName))
        Print(1, "," & CStr(m_FilePrintOption.UserCompareHeader.Page))
        PrintLine(1, "," & m_FilePrintOption.UserCompareHeader.TitleName)

        Print(1, "OscilloHeader," & CStr(m_FilePrintOption.OscilloHeader.Title))
        Print(1, "," & CStr(m_FilePrintOption.OscilloHeader.Type))
        Print(1, "," & CStr(m_FilePrintOption.OscilloHeader.PrnDate))
        Print(1, "," & CStr(m_FilePrintOption.OscilloHeader.FileName))
        Print(1, "," & CStr(m_FilePrintOption.OscilloHeader.Page))
        PrintLine(1, "," & m_FilePrintOption.OscilloHeader.TitleName)

        Print(1, "OscilloOption," & CStr(m_FilePrintOption.OscilloOption.MonInfo))
        Print(1, "," & CStr(m_FilePrintOption.OscilloOption.UserPrm))
        Print(1, "," & CStr(m_FilePrintOption.OscilloOption.Name))
        Print(1, "," & CStr(m_FilePrintOption.OscilloOption.Switch))
        Print(1, "," & CStr(m_FilePrintOption.OscilloOption.Unit))
        Print(1, "," & CStr(m_FilePrintOption.OscilloOption.Default))
        PrintLine(1, "," & CStr(m_FilePrintOption.OscilloOption.Comment))

        ' ＤＢＳＴによる置き換え結果印刷
        Print(1, "ReplacerResult," & CStr(m_FilePrintOption.ReplacerResultHeader.Title))
        Print(1, "," & CStr(m_FilePrintOption.ReplacerResultHeader.Type))
        Print(1, "," & CStr(m_FilePrintOption.ReplacerResultHeader.PrnDate))
        Print(1, "," & CStr(m_FilePrintOption.ReplacerResultHeader.FileName))
        Print(1, "," & CStr(m_FilePrintOption.ReplacerResultHeader.Page))
        PrintLine(1, "," & m_FilePrintOption.ReplacerResultHeader.TitleName)

        ' Returns True after a complete write. Any error jumps to errrtn and returns 0.
        FileClose(1)
        SavePrintOption = True
        Exit Function
errrtn:
        SavePrintOption = 0
    End Function

    ''' <summary>
    ''' Replaces each CR LF pair with the four literal characters backslash, r, backslash, n.
    ''' RestoreCRLF reverses this, so any literal "\r\n" already in the text also becomes a line
    ''' break when read back.
    ''' </summary>
    Function ChgCRLF(ByRef strText As String) As String
        ChgCRLF = Replace(strText, vbCrLf, "\r\n")
    End Function

    Function RestoreCRLF(ByRef strText As String) As String
        RestoreCRLF = Replace(strText, "\r\n", vbCrLf)
    End Function

    ''' <summary>
    ''' Each CR LF pair becomes one space, so two lines joined this way are separated by a single
    ''' space.
    ''' </summary>
    Function ChgCRLFToSpace(ByRef strText As String) As String
        ChgCRLFToSpace = Replace(strText, vbCrLf, " ")
    End Function

    ''' <summary>
    ''' Counts CR characters, skipping the character after each one as GetNextLine does. For
    ''' example, "a" &amp; vbCrLf &amp; "b" &amp; vbCrLf gives 2. strBuff is passed ByVal, so the
    ''' caller's string is not changed.
    ''' </summary>
    Function GetCRLFCnt(ByVal strBuff As String) As Short
        Dim nPos As Integer
        Dim nCnt As Short

        nCnt = 0
        Do
            nPos = InStr(strBuff, vbCr)
            If nPos = 0 Then
                Exit Do
            End If
            strBuff = Right(strBuff, Len(strBuff) - nPos - 1)
            nCnt = nCnt + 1
        Loop
        GetCRLFCnt = nCnt
    End Function

    Sub SetDataCnt(ByRef cnt As Short)

        ' With a count of 0, the table is cleared to a single empty element. Any other count
        ' resizes it to elements 0 to cnt and keeps the existing entries.
        m_nRptCnt = cnt
        If cnt = 0 Then
            ReDim m_strObjTbl(cnt)
        Else
            ReDim Preserve m_strObjTbl(cnt)
        End If
    End Sub

    Sub SetObjTbl(ByRef idx As Short, ByRef strBuff As String)
        ' idx must lie within the bounds last set by SetDataCnt.
        m_strObjTbl(idx) = strBuff
    End Sub

    '作業ディレクトリ（レジストリに設定されていない）
    'ヘルプファイルディレクトリは環境に依存する

    Sub GetFilePath()

        ' Reads the install, version and help values from the local-machine key. The language ID
        ' from the current-user key wins unless it is 0, in which case the local-machine ID is
        ' used.
        Dim NchrPos As Integer
        Dim nLangID As Integer
        Dim strValue As String
        Dim strPathApl As New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(1024)
        Dim strPathVersion As New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(1024)
        Dim strPathHELP As New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(1024)
        Dim regkey As Microsoft.Win32.RegistryKey
        Dim nTemp As Integer

        If m_application = conDriveWizardID Then
            'Wizard PlusとWizardの処理分岐はない
            regkey = Registry.LocalMachine.OpenSubKey("SOFTWARE\IXBEZA Electric Corp.\DriveIDE\DWPlus\Setup")
            ' A null character is appended so that the InStr searches below find the end of the
            ' value inside the fixed-length buffer.
            strPathApl.Value = CStr(regkey.GetValue("SystemPath")) & vbNullChar
            strPathVersion.Value = CStr(regkey.GetValue("DriveWizard")) & vbNullChar
            strPathHELP.Value = CStr(regkey.GetValue("DriveWizardHelpPath")) & vbNullChar
            'ローカルマシンからの言語IDの退避
            nTemp = CInt(regkey.GetValue("LanguageID"))
            regkey.Close()
            regkey = Registry.CurrentUser.OpenSubKey("SOFTWARE\IXBEZA Electric Corp.\DriveIDE\DWPlus\Setup")
            '動作アプリケーション側で言語設定が変更されている
            m_nLangID = CInt(regkey.GetValue("LanguageID"))
            regkey.Close()
            'アプリケーションサイドの言語状態がデフォルト（０）の場合
            If m_nLangID = 0 Then
                m_nLangID = nTemp
            End If
        Else
            '起動時にPG_Idにチェックされているので、必ず"app_wizard"がセットされる。
            Call DspError(1)
        End If

        Dim ret As Integer
        ret = InStr(strPathApl.Value, vbNullChar)
        Dim path1 As String

        ' Keeps only the text before the null character and drops the padding of the fixed-length
        ' string.
        If ret = 0 Then path1 = strPathApl.Value Else path1 = Left(strPathApl.Value, ret - 1)

        ' The language ID selects a subfolder named with at least two hexadecimal digits. For
        ' example, ID 17 gives "11" and ID 9 gives "09". The program folder and the data folder
        ' are the same.
        m_strPathBIN = path1 & "\" & ConvDecToHex2(m_nLangID) & "\"
        ' Temporary and option files live per user under the AppData folder, in a folder for each
        ' language.
        m_strPathTMP = Environ("AppData") & "\Ixbeza\DriveWizardPlus\" & ConvDecToHex2(m_nLangID) & "\"
        m_strPathDAT = m_strPathBIN
        ret = InStr(strPathVersion.Value, vbNullChar)
        If ret = 0 Then path1 = strPathVersion.Value Else path1 = Left(strPathVersion.Value, ret - 1)
        ' Only the first three characters of the version value are kept.
        m_strVersion = Mid(path1, 1, 3)
        ret = InStr(strPathHELP.Value, vbNullChar)
        If ret = 0 Then path1 = strPathHELP.Value Else path1 = Left(strPathHELP.Value, ret - 1)
        m_strPathHELP = path1 & "\"

    End Sub

    ''' <summary>
    ''' Copies the six header fields one by one into the shared m_BaseHeader.
    ''' </summary>
    Sub CopyHeader(ByRef src As HEADER)
        m_BaseHeader.FileName = src.FileName
        m_BaseHeader.Page = src.Page
        m_BaseHeader.PrnDate = src.PrnDate
        m_BaseHeader.Title = src.Title
        m_BaseHeader.TitleName = src.TitleName
        m_BaseHeader.Type = src.Type
    End Sub

    ''' <summary>
    ''' Shortens the text to at most nByteCnt Shift_JIS bytes. It decodes only the first nByteCnt
    ''' bytes, with flush set to False. The char buffer holds nByteCnt + 1 characters, which is
    ''' enough because each character takes at least one byte. For example, a limit of 3 on "あい" (4
    ''' bytes) gives "あ".
    ''' </summary>
    Function CutString(ByRef strBuff As String, ByRef nByteCnt As Short) As String
        Dim utf8 As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim strWork As String = strBuff
        Dim bytes As Byte()

        If strWork <> vbNullString Then
            bytes = utf8.GetBytes(strBuff)
            If bytes.Length > nByteCnt Then
                ' A double-byte character that the limit cuts in half is left out whole.
                Dim chars(nByteCnt) As Char
                strWork = New String(chars, 0, utf8.GetDecoder().GetChars(bytes, 0, nByteCnt, chars, 0, False))
            End If
        End If
        CutString = strWork
    End Function

    ''' <summary>
    ''' Counts display lines when each line wraps at nChrCnt bytes. A line over the limit counts as
    ''' its byte count divided by nChrCnt, rounded up; any other line, including an empty one,
    ''' counts as 1. For example, with nChrCnt 10, a 25-byte line counts 3. A trailing CR LF adds no
    ''' extra line, and an empty buffer gives 0.
    ''' </summary>
    Function GetLineCnt(ByRef strBuff As String, ByRef nChrCnt As Short) As Short
        'strBuffの行数（強制改行を含む）を算出する関数(89/8/4)
        Dim nCnt As Short
        Dim strText As String

        nCnt = 0
        strText = strBuff
        While Not strText = vbNullString
            'strTextから行を分割、残りのバッファをStrTextに返す
            Dim strLine As String = GetNextLine(strText)
            If System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(strLine) > nChrCnt Then
                'その行が1行あたりの文字数を超過している場合
                nCnt = nCnt + Fix(System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(strLine) / nChrCnt)
                If System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(strLine) Mod nChrCnt <> 0 Then
                    nCnt = nCnt + 1
                End If
            Else
                nCnt = nCnt + 1
            End If
        End While
        GetLineCnt = nCnt
    End Function

    ''' <summary>
    ''' Reads pos, size, value and default from four comma-separated fields in that order. The rest
    ''' of the line becomes the name, with its commas kept and its line breaks restored.
    ''' </summary>
    Sub SetSwitchTbl(ByRef tbl As SWITCH_VALUE, ByRef strLine As String)
        tbl.pos = GetNextParam(strLine)
        tbl.size = GetNextParam(strLine)
        tbl.Value = GetNextParam(strLine)
        tbl.Default = GetNextParam(strLine)
        tbl.Name = RestoreCRLF(strLine)
    End Sub

    ''' <summary>
    ''' Each pass shows the form modally again; the loop ends only when m_objDispForm becomes Nothing.
    ''' </summary>
    Private Sub DispForm()

        While Not Object.Equals(m_objDispForm, Nothing)     ' 終了ボタン
            m_objDispForm.ShowDialog()
        End While

        ' The temporary .tmp and .emf files are deleted here on the normal way out as well.
        Call EndPG()
    End Sub

    '数値→固定長16進表記
    Private Function ConvDecToHex2(ByRef nNum As Integer) As String
        ' Pads values below 16 with a leading zero, giving lowercase hexadecimal. For example, 10
        ' gives "0a" and 1041 gives "411", with three digits left as they are.
        Dim strWork As String
        If nNum < 16 Then
            strWork = "0" & Convert.ToString(nNum, 16)
        Else
            strWork = Convert.ToString(nNum, 16)
        End If

        ConvDecToHex2 = strWork

    End Function

End Module
