' Loaders that turn the lines of a parsed text file, held in m_strBuff with m_nTotal entries, into
' the module-level records used for printing: print options, user parameters, trace and oscillo
' captures, user-parameter comparisons, replacer results and a table of localized strings. Every
' function walks the buffer once from the top, takes each line's leading field as its key with
' GetNextParam, and stores the rest of the line in the matching global field, so the buffer must
' be filled before any of them is called. Apart from the print-option loader, they write header
' keys to the shared m_FileHeader, and the user, trace and oscillo loaders also write to the
' shared m_FileUserPrm, so the last loader called decides what those hold. Each function ends by
' assigning True, which becomes -1 as an Integer; the user, trace, compare, oscillo and replacer
' loaders instead return 0 as soon as a line breaks their rules, leaving the globals partly
' filled.
Option Strict Off
Option Explicit On


Friend Module FileModule

	''' <summary>
	''' Fills m_FilePrintOption. The User array is first redimensioned to bounds 0 to 2, so slots
	''' exist for the User1 to User3 keys; this also discards any user block from an earlier call.
	''' Unknown keys are skipped, so this loader never rejects a file, but a numeric field that
	''' CShort cannot convert raises an exception. Fields whose keys are absent from the file keep
	''' whatever value they held before.
	''' </summary>
	Public Function SetDataTbl_PrintOption() As Integer
        Dim ParamName As String
        Dim nNum As Short
        Dim strLine As String
        ' Holds the optional ninth TraceOption field so it can be tested for empty before
        ' conversion.
        Dim ParamTmp As String

        Dim i As Short

        ' ÉæÅ[ÉU/ÉÅÅ[ÉJ/Å@åyçûêMä÷ÇÃÉZÉbÉg
        ReDim m_FilePrintOption.User(2)

        nNum = 0

        ' Lines are handled in file order, so a repeated key overwrites the earlier value. Each
        ' Case relies on GetNextParam returning the leading field and leaving the remainder in
        ' strLine, which is what the Case then reads.
        For i = 0 To m_nTotal - 1
            strLine = m_strBuff(i)
            ParamName = GetNextParam(strLine)

            Select Case ParamName
                Case "File-Spec"
                    ' FileSpec is stored here and consulted later in the TraceOption case, so its
                    ' position in the file matters.
                    m_FilePrintOption.FileSpec = CShort(strLine)
                Case "FileType"
                    m_FilePrintOption.FileType = strLine
                Case "Made-by"
                    m_FilePrintOption.MadeBy = strLine
                Case "DateTime"
                    m_FilePrintOption.DateTime = strLine
                Case "Cover"
                    m_FilePrintOption.Cover = CShort(strLine)
                Case "SelectCover"
                    m_FilePrintOption.SelectCover = CShort(strLine)
                Case "DrowCorp"
                    m_FilePrintOption.DrowCorp = strLine
                Case "DrowSect"
                    ' Section, address and greeting text pass through RestoreCRLF before being
                    ' stored; the other text keys are stored exactly as read.
                    m_FilePrintOption.DrowSect = RestoreCRLF(strLine)
                Case "DrowName"
                    m_FilePrintOption.DrowName = strLine
                Case "DrowEmail"
                    m_FilePrintOption.DrowEmail = strLine
                Case "DrowZip"
                    m_FilePrintOption.DrowZip = strLine
                Case "DrowAdr"
                    m_FilePrintOption.DrowAdr = RestoreCRLF(strLine)
                Case "DrowTEL"
                    m_FilePrintOption.DrowTEL = strLine
                Case "DrowFAX"
                    m_FilePrintOption.DrowFAX = strLine
                    ' add start 2004/10/05 for ÉçÉSëŒâû
                Case "DrowLogo"
                    m_FilePrintOption.DrowLogo = strLine
                    ' add end 2004/10/05 for ÉçÉSëŒâû
                Case "User1Title"
                    ' User1 keys fill index 0, User2 index 1 and User3 index 2 of the array sized
                    ' above.
                    m_FilePrintOption.User(0).UserTitle = strLine
                Case "User1Corp"
                    m_FilePrintOption.User(0).UserCorp = strLine
                Case "User1Sect"
                    m_FilePrintOption.User(0).UserSect = RestoreCRLF(strLine)
                Case "User1Name"
                    m_FilePrintOption.User(0).UserName = strLine
                Case "User1Adr"
                    m_FilePrintOption.User(0).UserAdr = RestoreCRLF(strLine)
                Case "User2Title"
                    m_FilePrintOption.User(1).UserTitle = strLine
                Case "User2Corp"
                    m_FilePrintOption.User(1).UserCorp = strLine
                Case "User2Sect"
                    m_FilePrintOption.User(1).UserSect = RestoreCRLF(strLine)
                Case "User2Name"
                    m_FilePrintOption.User(1).UserName = strLine
                Case "User2Adr"
                    m_FilePrintOption.User(1).UserAdr = RestoreCRLF(strLine)
                Case "User3Title"
                    m_FilePrintOption.User(2).UserTitle = strLine
                Case "User3Corp"
                    m_FilePrintOption.User(2).UserCorp = strLine
                Case "User3Sect"
                    m_FilePrintOption.User(2).UserSect = RestoreCRLF(strLine)
                Case "User3Name"
                    m_FilePrintOption.User(2).UserName = strLine
                Case "User3Adr"
                    m_FilePrintOption.User(2).UserAdr = RestoreCRLF(strLine)
                Case "GreetingCnt"
                    ' GreetingCnt is stored as a separate number and is not checked against the
                    ' Greeting text.
                    m_FilePrintOption.GreetingCnt = CShort(strLine)
                Case "Greeting"
                    m_FilePrintOption.Greeting = RestoreCRLF(strLine)

                Case "ColorType"
                    m_FilePrintOption.ColorType = CShort(strLine)

                    ' Userê›íË
                Case "UserHeader"
                    ' A header line carries six fields in fixed order: five numeric flags
                    ' converted with CShort, then the title, which is read as a single field
                    ' rather than as the rest of the line. TraceHeader, UserCompareHeader,
                    ' OscilloHeader and ReplacerResult use the same layout.
                    m_FilePrintOption.UserHeader.Title = CShort(GetNextParam(strLine))              ' ÉoÅ[ÉTÉCÉÑÉWÉáÉì
                    m_FilePrintOption.UserHeader.Type = CShort(GetNextParam(strLine))        ' ï£éÌï \é¶ÉtÉâÉO
                    m_FilePrintOption.UserHeader.PrnDate = CShort(GetNextParam(strLine))    ' çÏê¨ì˙éûÉtÉâÉO
                    m_FilePrintOption.UserHeader.FileName = CShort(GetNextParam(strLine))   ' ÉtÉ@ÉCÉãñºÉtÉâÉO
                    m_FilePrintOption.UserHeader.Page = CShort(GetNextParam(strLine))       ' É^ÉCÉgÉãñºÉtÉâÉO
                    m_FilePrintOption.UserHeader.TitleName = GetNextParam(strLine)

                Case "UserOption"
                    ' Five numeric flags, read in this fixed order.
                    m_FilePrintOption.UserOption.Name = CShort(GetNextParam(strLine))
                    m_FilePrintOption.UserOption.Switch = CShort(GetNextParam(strLine))
                    m_FilePrintOption.UserOption.Unit = CShort(GetNextParam(strLine))
                    m_FilePrintOption.UserOption.Default = CShort(GetNextParam(strLine))
                    m_FilePrintOption.UserOption.Comment = CShort(GetNextParam(strLine))

                    ' TRACEê›íË
                Case "TraceHeader"
                    m_FilePrintOption.TraceHeader.Title = CShort(GetNextParam(strLine))             ' ÉoÅ[ÉTÉCÉÑÉWÉáÉì
                    m_FilePrintOption.TraceHeader.Type = CShort(GetNextParam(strLine))       ' ï£éÌï \é¶ÉtÉâÉO
                    m_FilePrintOption.TraceHeader.PrnDate = CShort(GetNextParam(strLine))   ' çÏê¨ì˙éûÉtÉâÉO
                    m_FilePrintOption.TraceHeader.FileName = CShort(GetNextParam(strLine))  ' ÉtÉ@ÉCÉãñºÉtÉâÉO
                    m_FilePrintOption.TraceHeader.Page = CShort(GetNextParam(strLine))      ' É^ÉCÉgÉãñºÉtÉâÉO
                    m_FilePrintOption.TraceHeader.TitleName = GetNextParam(strLine)

                Case "TraceOption"
                    ' The first eight flags are read unconditionally; the optional ninth is
                    ' handled after them.
                    m_FilePrintOption.TraceOption.Trigger = CShort(GetNextParam(strLine))
                    m_FilePrintOption.TraceOption.DataDate = CShort(GetNextParam(strLine))
                    m_FilePrintOption.TraceOption.UserPrm = CShort(GetNextParam(strLine))
                    m_FilePrintOption.TraceOption.Name = CShort(GetNextParam(strLine))
                    m_FilePrintOption.TraceOption.Switch = CShort(GetNextParam(strLine))
                    m_FilePrintOption.TraceOption.Unit = CShort(GetNextParam(strLine))
                    m_FilePrintOption.TraceOption.Default = CShort(GetNextParam(strLine))
                    m_FilePrintOption.TraceOption.Comment = CShort(GetNextParam(strLine))

                    ' OverlapData is a ninth field, which SavePrintOption writes with File-Spec 2;
                    ' it is read when FileSpec is 2 or above and the field is not empty. File-Spec
                    ' must come before TraceOption in the file, or the FileSpec left over from an
                    ' earlier call decides. When the field is skipped, OverlapData keeps its
                    ' previous value.
                    If (m_FilePrintOption.FileSpec >= 2) Then
                        ' With FileSpec below 2, the ninth field is never taken from strLine.
                        ParamTmp = GetNextParam(strLine)
                        If ParamTmp <> "" Then
                            m_FilePrintOption.TraceOption.OverlapData = CShort(ParamTmp)
                        End If
                    End If
                    'add start ver4.1 ÉÜÅ[ÉUî‰är
                Case "UserCompareHeader"
                    m_FilePrintOption.UserCompareHeader.Title = CShort(GetNextParam(strLine))               ' ÉoÅ[ÉTÉCÉÑÉWÉáÉì
                    m_FilePrintOption.UserCompareHeader.Type = CShort(GetNextParam(strLine))       ' ï£éÌï \é¶ÉtÉâÉO
                    m_FilePrintOption.UserCompareHeader.PrnDate = CShort(GetNextParam(strLine))   ' çÏê¨ì˙éûÉtÉâÉO
                    m_FilePrintOption.UserCompareHeader.FileName = CShort(GetNextParam(strLine))  ' ÉtÉ@ÉCÉãñºÉtÉâÉO
                    m_FilePrintOption.UserCompareHeader.Page = CShort(GetNextParam(strLine))      ' É^ÉCÉgÉãñºÉtÉâÉO
                    m_FilePrintOption.UserCompareHeader.TitleName = GetNextParam(strLine)
                    'add end ver4.1
                    ' Oscilloê›íË
                Case "OscilloHeader"
                    m_FilePrintOption.OscilloHeader.Title = CShort(GetNextParam(strLine))           ' ÉoÅ[ÉTÉCÉÑÉWÉáÉì
                    m_FilePrintOption.OscilloHeader.Type = CShort(GetNextParam(strLine))     ' ï£éÌï \é¶ÉtÉâÉO
                    m_FilePrintOption.OscilloHeader.PrnDate = CShort(GetNextParam(strLine)) ' çÏê¨ì˙éûÉtÉâÉO
                    m_FilePrintOption.OscilloHeader.FileName = CShort(GetNextParam(strLine)) ' ÉtÉ@ÉCÉãñºÉtÉâÉO
                    m_FilePrintOption.OscilloHeader.Page = CShort(GetNextParam(strLine))    ' É^ÉCÉgÉãñºÉtÉâÉO
                    m_FilePrintOption.OscilloHeader.TitleName = GetNextParam(strLine)

                Case "OscilloOption"
                    ' Seven flags, with no optional trailing field as TraceOption has.
                    m_FilePrintOption.OscilloOption.MonInfo = CShort(GetNextParam(strLine))
                    m_FilePrintOption.OscilloOption.UserPrm = CShort(GetNextParam(strLine))
                    m_FilePrintOption.OscilloOption.Name = CShort(GetNextParam(strLine))
                    m_FilePrintOption.OscilloOption.Switch = CShort(GetNextParam(strLine))
                    m_FilePrintOption.OscilloOption.Unit = CShort(GetNextParam(strLine))
                    m_FilePrintOption.OscilloOption.Default = CShort(GetNextParam(strLine))
                    m_FilePrintOption.OscilloOption.Comment = CShort(GetNextParam(strLine))

                Case "ReplacerResult"
                    ' The ReplacerResult key fills ReplacerResultHeader.
                    m_FilePrintOption.ReplacerResultHeader.Title = CShort(GetNextParam(strLine))               ' ÉoÅ[ÉTÉCÉÑÉWÉáÉì
                    m_FilePrintOption.ReplacerResultHeader.Type = CShort(GetNextParam(strLine))       ' ï£éÌï \é¶ÉtÉâÉO

                    m_FilePrintOption.ReplacerResultHeader.PrnDate = CShort(GetNextParam(strLine))   ' çÏê¨ì˙éûÉtÉâÉO
                    m_FilePrintOption.ReplacerResultHeader.FileName = CShort(GetNextParam(strLine))  ' ÉtÉ@ÉCÉãñºÉtÉâÉO
                    m_FilePrintOption.ReplacerResultHeader.Page = CShort(GetNextParam(strLine))      ' É^ÉCÉgÉãñºÉtÉâÉO
                    m_FilePrintOption.ReplacerResultHeader.TitleName = GetNextParam(strLine)


            End Select

        Next i

        ' This function has no path that returns 0, so callers cannot tell from the result whether
        ' any key was recognized.
        SetDataTbl_PrintOption = True

    End Function
	
	''' <summary>
	''' Loads a user-parameter file into m_FileHeader and m_FileUserPrm. Every key must be known:
	''' any other key, a File-Spec below 3, a UserName or Switch line before its count line, or more
	''' entries than the count makes it return 0 at once. A user entry is a UserName line followed
	''' by a UserValue line, and a switch entry is a Switch line followed by Switch0 to Switch3.
	''' </summary>
	Public Function SetDataTbl_User() As Integer
        Dim ParamName As String
        Dim nNum As Short
        Dim strLine As String
        Dim nNumSw As Short
        Dim bUser As Boolean
        Dim bSwitch As Boolean

        Dim i As Short
        Dim nLoop As Short

        ' nLoop indexes the user entry being filled and nNumSw the switch entry; bUser and bSwitch
        ' record that the count line has sized the matching array.
        nLoop = 0
        nNumSw = 0
        bUser = False
        bSwitch = False

        For i = 0 To m_nTotal - 1
            strLine = m_strBuff(i)
            ParamName = GetNextParam(strLine)

            Select Case ParamName
                Case "File-Spec"
                    m_FileHeader.FileSpec = CShort(strLine)
                    ' Example: File-Spec 2 returns 0 here, while 3 or more continues. Keys read
                    ' before File-Spec have already been stored when this rejects.
                    If (m_FileHeader.FileSpec < 3) Then
                        SetDataTbl_User = 0
                        Exit Function
                    End If

                Case "FileType"
                    m_FileHeader.FileType = strLine
                Case "Made-by"
                    m_FileHeader.MadeBy = strLine
                Case "DateTime"
                    m_FileHeader.DateTime = strLine
                Case "MechaInfo"
                    m_FileHeader.MechaInfo = strLine
                Case "File"
                    m_FileHeader.File = strLine
                Case "UserNum"
                    m_FileUserPrm.UserNum = CShort(strLine)
                    ' Redimensioning to UserNum gives UserNum+1 slots, indices 0 to UserNum, and
                    ' discards entries from an earlier load. nLoop is not reset, so a second
                    ' UserNum line would resume filling at the old index.
                    ReDim m_FileUserPrm.UserPrm(m_FileUserPrm.UserNum)
                    bUser = True
                Case "UserName"
                    If (bUser = False) Then
                        SetDataTbl_User = 0
                        Exit Function
                    End If
                    ' Bound check: with UserNum 3, UBound is 3, so nLoop 0, 1 and 2 pass, and a
                    ' fourth UserName (nLoop 3) gives 2 < 3 and returns 0. Slot 3 is therefore
                    ' never started by a UserName line.
                    If (UBound(m_FileUserPrm.UserPrm) - 1) < nLoop Then
                        SetDataTbl_User = 0
                        Exit Function
                    End If
                    m_FileUserPrm.UserPrm(nLoop).UserName.No = GetNextParam(strLine)
                    m_FileUserPrm.UserPrm(nLoop).UserName.Name = strLine
                Case "UserValue"
                    ' UserValue completes the entry opened by the last UserName and is the only
                    ' line that advances nLoop, so a UserName with no following UserValue is
                    ' overwritten by the next UserName.
                    m_FileUserPrm.UserPrm(nLoop).UserValue.Value = GetNextParam(strLine)
                    m_FileUserPrm.UserPrm(nLoop).UserValue.Default = GetNextParam(strLine)
                    m_FileUserPrm.UserPrm(nLoop).UserValue.Unit = GetNextParam(strLine)
                    nLoop = nLoop + 1

                Case "SwitchNum"
                    m_FileUserPrm.SwitchNum = CShort(strLine)
                    ' Same sizing as UserNum: SwitchNum+1 slots, with earlier switch entries
                    ' discarded.
                    ReDim m_FileUserPrm.SwitchPrm(m_FileUserPrm.SwitchNum)
                    bSwitch = True
                Case "Switch"
                    If (bSwitch = False) Then
                        SetDataTbl_User = 0
                        Exit Function
                    End If
                    ' Same bound rule as user entries: SwitchNum 2 accepts nNumSw 0 and 1 and
                    ' rejects a third Switch line.
                    If (UBound(m_FileUserPrm.SwitchPrm) - 1) < nNumSw Then
                        SetDataTbl_User = 0
                        Exit Function
                    End If
                    ' No, Value and Default are single fields; the rest of the line becomes the
                    ' switch name.
                    m_FileUserPrm.SwitchPrm(nNumSw).SwitchName.No = GetNextParam(strLine)
                    m_FileUserPrm.SwitchPrm(nNumSw).SwitchName.Value = GetNextParam(strLine)
                    m_FileUserPrm.SwitchPrm(nNumSw).SwitchName.Default = GetNextParam(strLine)
                    m_FileUserPrm.SwitchPrm(nNumSw).SwitchName.Name = strLine
                Case "Switch0"
                    ' Switch0 to Switch2 pass their text to SetSwitchTbl for the current switch
                    ' entry. Only Switch3 advances nNumSw, so all four value lines must follow
                    ' their Switch line, with Switch3 last.
                    SetSwitchTbl(m_FileUserPrm.SwitchPrm(nNumSw).Switch0Value, strLine)
                Case "Switch1"
                    SetSwitchTbl(m_FileUserPrm.SwitchPrm(nNumSw).Switch1Value, strLine)
                Case "Switch2"
                    SetSwitchTbl(m_FileUserPrm.SwitchPrm(nNumSw).Switch2Value, strLine)
                Case "Switch3"
                    SetSwitchTbl(m_FileUserPrm.SwitchPrm(nNumSw).Switch3Value, strLine)
                    nNumSw = nNumSw + 1
                Case "CommentCnt"
                    m_FileUserPrm.CommentCnt = CShort(strLine)
                Case "Comment"
                    ' Comment text passes through RestoreCRLF; CommentCnt is stored separately and
                    ' not compared with it.
                    m_FileUserPrm.Comment = RestoreCRLF(strLine)
                Case Else
                    ' Any key not listed above rejects the file, including print-option keys such
                    ' as Cover or Greeting.
                    SetDataTbl_User = 0
                    Exit Function

            End Select

        Next i


        ' Reached only when every line matched a known key and no bound check failed.
        SetDataTbl_User = True

    End Function
	
	''' <summary>
	''' Loads a trace file: header, graph and note strings, cursor and option info, trigger
	''' settings, and the same user-parameter and switch block as SetDataTbl_User, with the same
	''' rejection rules. Before reading, it clears every m_FileTrace field the loop can fill, so a
	''' key absent from this file yields an empty value rather than one left from an earlier trace.
	''' m_FileUserPrm and m_strGetDataDate get no such reset.
	''' </summary>
	Public Function SetDataTbl_Trace() As Integer
        Dim ParamName As String
        Dim nNum As Short
        Dim strLine As String
        Dim nNumSw As Short
        Dim bUser As Boolean
        Dim bSwitch As Boolean

        Dim i As Short
        Dim nLoop As Short

        ' Same counters and flags as SetDataTbl_User, with the same meaning.
        nLoop = 0
        nNumSw = 0
        bUser = False
        bSwitch = False

        ' ÉOÉâÉtÉfÅ[É^ÇÃè¡é
        m_FileTrace.TraceGraphC = ""
        m_FileTrace.TraceGraph = ""
        m_FileTrace.TraceNoteC = ""
        m_FileTrace.TraceNote = ""
        m_FileTrace.TraceIONoteC = ""
        m_FileTrace.TraceIONote = ""
        ' ÉJÅ[É\Éãè¡é
        m_FileTrace.CursolSelect = 0
        m_FileTrace.CursolInfo1.Name = ""
        m_FileTrace.CursolInfo1.CurA = ""
        m_FileTrace.CursolInfo1.CurB = ""
        m_FileTrace.CursolInfo1.B_A = ""
        m_FileTrace.CursolInfo2.Name = ""
        m_FileTrace.CursolInfo2.CurA = ""
        m_FileTrace.CursolInfo2.CurB = ""
        m_FileTrace.CursolInfo2.B_A = ""
        m_FileTrace.CursolInfo3.Name = ""
        m_FileTrace.CursolInfo3.CurA = ""
        m_FileTrace.CursolInfo3.CurB = ""
        m_FileTrace.CursolInfo3.B_A = ""
        'add start 2004/05/26 for 2004Ç´ÇÁÉÅÉjÉÖÅ[ëŒâû
        m_FileTrace.OptionInfo.lSelect = 0
        m_FileTrace.OptionInfo.strName = ""
        m_FileTrace.OptionInfo.strOpTitle = ""
        m_FileTrace.OptionInfo.strVal = ""
        'add end 2004/05/26 for 2004Ç´ÇÁÉÅÉjÉÖÅ[ëŒâû
        'OverlapMode OverlapNum è¡é
        m_FileTrace.OverlapMode = 0
        ' Overlap settings fall back to 0 when the file does not give them.
        m_FileTrace.OverlapNum = 0
        'TraceDataÉfÅ[É^è¡é
        m_FileTrace.DataTrace1.Name = ""
        m_FileTrace.DataTrace1.Value = ""
        m_FileTrace.DataTrace1.Unit = ""
        m_FileTrace.DataTrace2.Name = ""
        m_FileTrace.DataTrace2.Value = ""
        m_FileTrace.DataTrace2.Unit = ""
        m_FileTrace.DataTrace3.Name = ""
        m_FileTrace.DataTrace3.Value = ""
        m_FileTrace.DataTrace3.Unit = ""
        'IOTrace1,2,3è¡é
        m_FileTrace.IOTrace1.Name = ""
        m_FileTrace.IOTrace1.Value = ""
        m_FileTrace.IOTrace1.Unit = ""
        m_FileTrace.IOTrace2.Name = ""
        m_FileTrace.IOTrace2.Value = ""
        m_FileTrace.IOTrace2.Unit = ""
        m_FileTrace.IOTrace3.Name = ""
        m_FileTrace.IOTrace3.Value = ""
        m_FileTrace.IOTrace3.Unit = ""
        'Trigger è¡é
        m_FileTrace.TriggerType.Name = ""
        m_FileTrace.TriggerType.Value = ""
        m_FileTrace.TriggerLevel.Name = ""
        m_FileTrace.TriggerLevel.Value = ""
        m_FileTrace.EdgeType.Name = ""
        m_FileTrace.EdgeType.Value = ""
        m_FileTrace.TriggerType2.Name = ""
        m_FileTrace.TriggerType2.Value = ""
        m_FileTrace.TriggerLevel2.Name = ""
        m_FileTrace.TriggerLevel2.Value = ""
        m_FileTrace.EdgeType2.Name = ""
        m_FileTrace.EdgeType2.Value = ""
        m_FileTrace.TriggerCond.Name = ""
        m_FileTrace.TriggerCond.Value = ""

        'add start 2004/03/24 for 2004Ç´ÇÁÉÅÉjÉÖÅ[ëŒâû
        m_FileTrace.PreTrigger.Name = ""
        m_FileTrace.PreTrigger.Value = ""
        m_FileTrace.SamplingCycle.Name = ""
        m_FileTrace.SamplingCycle.Value = ""
        'add end 2004/03/24 for 2004Ç´ÇÁÉÅÉjÉÖÅ[ëŒâû

        For i = 0 To m_nTotal - 1
            ' Lines are handled in file order; a later line with the same key overwrites the
            ' earlier value.
            strLine = m_strBuff(i)
            ParamName = GetNextParam(strLine)

            Select Case ParamName
                Case "File-Spec"
                    m_FileHeader.FileSpec = CShort(strLine)
                    ' Same File-Spec rule as the user loader: any value below 3 rejects the file.
                    If (m_FileHeader.FileSpec < 3) Then
                        SetDataTbl_Trace = 0
                        Exit Function
                    End If

                Case "FileType"
                    m_FileHeader.FileType = strLine
                Case "Made-by"
                    m_FileHeader.MadeBy = strLine
                Case "DateTime"
                    m_FileHeader.DateTime = strLine
                Case "MechaInfo"
                    m_FileHeader.MechaInfo = strLine
                Case "File"
                    m_FileHeader.File = strLine
                Case "TraceGraphC"
                    m_FileTrace.TraceGraphC = strLine
                Case "TraceGraph"
                    m_FileTrace.TraceGraph = strLine
                Case "TraceNoteC"
                    m_FileTrace.TraceNoteC = strLine
                Case "TraceNote"
                    m_FileTrace.TraceNote = strLine
                Case "TraceIONoteC"
                    m_FileTrace.TraceIONoteC = strLine
                Case "TraceIONote"
                    m_FileTrace.TraceIONote = strLine
                Case "CursolSelect"
                    m_FileTrace.CursolSelect = CShort(strLine)

                Case "CursolInfo1"
                    ' CursolSelect sets how many cursor lines are taken, so it must appear before
                    ' them, and CursolInfoN is read only when CursolSelect is at least N. Example:
                    ' CursolSelect 2 keeps CursolInfo1 and CursolInfo2, while CursolInfo3 is
                    ' skipped and stays empty from the reset. CurA, CurB and B_A are single
                    ' fields, and the rest of the line becomes the name.
                    If (m_FileTrace.CursolSelect > 0) Then
                        m_FileTrace.CursolInfo1.CurA = GetNextParam(strLine)
                        m_FileTrace.CursolInfo1.CurB = GetNextParam(strLine)
                        m_FileTrace.CursolInfo1.B_A = GetNextParam(strLine)
                        m_FileTrace.CursolInfo1.Name = strLine
                    End If

                Case "CursolInfo2"
                    If (m_FileTrace.CursolSelect > 1) Then
                        m_FileTrace.CursolInfo2.CurA = GetNextParam(strLine)
                        m_FileTrace.CursolInfo2.CurB = GetNextParam(strLine)
                        m_FileTrace.CursolInfo2.B_A = GetNextParam(strLine)
                        m_FileTrace.CursolInfo2.Name = strLine
                    End If

                Case "CursolInfo3"
                    If (m_FileTrace.CursolSelect > 2) Then
                        m_FileTrace.CursolInfo3.CurA = GetNextParam(strLine)
                        m_FileTrace.CursolInfo3.CurB = GetNextParam(strLine)
                        m_FileTrace.CursolInfo3.B_A = GetNextParam(strLine)
                        m_FileTrace.CursolInfo3.Name = strLine
                    End If

                    ' add start 2004/05/26 for 2004Ç´ÇÁÉÅÉjÉÖÅ[ëŒâû
                Case "OptionSelect"
                    ' Converted with CInt rather than CShort, unlike the other numeric keys.
                    m_FileTrace.OptionInfo.lSelect = CInt(strLine)
                Case "OptionTitle"
                    m_FileTrace.OptionInfo.strName = strLine
                Case "OptionInfo"
                    ' The OptionTitle line fills strName, while an OptionInfo line splits into
                    ' strOpTitle (first field) and strVal (rest of the line).
                    m_FileTrace.OptionInfo.strOpTitle = GetNextParam(strLine)
                    m_FileTrace.OptionInfo.strVal = strLine
                    ' add end 2004/05/26 for 2004Ç´ÇÁÉÅÉjÉÖÅ[ëŒâû

                Case "OverlapMode"
                    ' Both overlap values are numeric; a value that CShort cannot convert raises
                    ' an exception.
                    m_FileTrace.OverlapMode = CShort(strLine)
                Case "OverlapNum"
                    m_FileTrace.OverlapNum = CShort(strLine)

                Case "DataTrace1"
                    ' DataTrace and I/Otrace lines each carry name, value and unit as three single
                    ' fields.
                    m_FileTrace.DataTrace1.Name = GetNextParam(strLine)
                    m_FileTrace.DataTrace1.Value = GetNextParam(strLine)
                    m_FileTrace.DataTrace1.Unit = GetNextParam(strLine)
                Case "DataTrace2"
                    m_FileTrace.DataTrace2.Name = GetNextParam(strLine)
                    m_FileTrace.DataTrace2.Value = GetNextParam(strLine)
                    m_FileTrace.DataTrace2.Unit = GetNextParam(strLine)
                Case "DataTrace3"
                    m_FileTrace.DataTrace3.Name = GetNextParam(strLine)
                    m_FileTrace.DataTrace3.Value = GetNextParam(strLine)
                    m_FileTrace.DataTrace3.Unit = GetNextParam(strLine)

                Case "I/Otrace1"
                    m_FileTrace.IOTrace1.Name = GetNextParam(strLine)
                    m_FileTrace.IOTrace1.Value = GetNextParam(strLine)
                    m_FileTrace.IOTrace1.Unit = GetNextParam(strLine)
                Case "I/Otrace2"
                    m_FileTrace.IOTrace2.Name = GetNextParam(strLine)
                    m_FileTrace.IOTrace2.Value = GetNextParam(strLine)
                    m_FileTrace.IOTrace2.Unit = GetNextParam(strLine)
                Case "I/Otrace3"
                    m_FileTrace.IOTrace3.Name = GetNextParam(strLine)
                    m_FileTrace.IOTrace3.Value = GetNextParam(strLine)
                    m_FileTrace.IOTrace3.Unit = GetNextParam(strLine)

                Case "TriggerCondition"
                    ' The condition, object and level lines store one name field and keep the rest
                    ' of the line as the value, while the TriggerType, PreTrigger and
                    ' SamplingCycle lines take the value as a single field. The keys fill
                    ' differently named fields: TriggerObject1 and 2 fill TriggerType and
                    ' TriggerType2, and TriggerType1 and 2 fill EdgeType and EdgeType2.
                    m_FileTrace.TriggerCond.Name = GetNextParam(strLine)
                    m_FileTrace.TriggerCond.Value = strLine
                Case "TriggerObject1"
                    m_FileTrace.TriggerType.Name = GetNextParam(strLine)
                    m_FileTrace.TriggerType.Value = strLine
                Case "TriggerLevel1"
                    m_FileTrace.TriggerLevel.Name = GetNextParam(strLine)
                    m_FileTrace.TriggerLevel.Value = strLine
                Case "TriggerType1"
                    m_FileTrace.EdgeType.Name = GetNextParam(strLine)
                    m_FileTrace.EdgeType.Value = GetNextParam(strLine)
                Case "TriggerObject2"
                    m_FileTrace.TriggerType2.Name = GetNextParam(strLine)
                    m_FileTrace.TriggerType2.Value = strLine
                Case "TriggerLevel2"
                    m_FileTrace.TriggerLevel2.Name = GetNextParam(strLine)
                    m_FileTrace.TriggerLevel2.Value = strLine
                Case "TriggerType2"
                    m_FileTrace.EdgeType2.Name = GetNextParam(strLine)
                    m_FileTrace.EdgeType2.Value = GetNextParam(strLine)

                    'add start 2004/03/24 for 2004Ç´ÇÁÉÅÉjÉÖÅ[ëŒâû
                Case "PreTrigger"
                    m_FileTrace.PreTrigger.Name = GetNextParam(strLine)
                    m_FileTrace.PreTrigger.Value = GetNextParam(strLine)
                Case "SamplingCycle"
                    m_FileTrace.SamplingCycle.Name = GetNextParam(strLine)
                    m_FileTrace.SamplingCycle.Value = GetNextParam(strLine)
                    'add end 2004/03/24 for 2004Ç´ÇÁÉÅÉjÉÖÅ[ëŒâû

                Case "GetDataDate"
                    ' Stored in the module-level m_strGetDataDate, outside m_FileTrace, so the
                    ' reset above does not touch it.
                    m_strGetDataDate = strLine


                Case "UserNum"

                    ' From here down the user and switch block matches SetDataTbl_User, with the
                    ' same sizing, bound checks and line order.
                    m_FileUserPrm.UserNum = CShort(strLine)
                    ReDim m_FileUserPrm.UserPrm(m_FileUserPrm.UserNum)
                    bUser = True
                Case "UserName"
                    If (bUser = False) Then
                        SetDataTbl_Trace = 0
                        Exit Function
                    End If
                    If (UBound(m_FileUserPrm.UserPrm) - 1) < nLoop Then
                        SetDataTbl_Trace = 0
                        Exit Function
                    End If
                    m_FileUserPrm.UserPrm(nLoop).UserName.No = GetNextParam(strLine)
                    m_FileUserPrm.UserPrm(nLoop).UserName.Name = strLine
                Case "UserValue"
                    m_FileUserPrm.UserPrm(nLoop).UserValue.Value = GetNextParam(strLine)
                    m_FileUserPrm.UserPrm(nLoop).UserValue.Default = GetNextParam(strLine)
                    m_FileUserPrm.UserPrm(nLoop).UserValue.Unit = GetNextParam(strLine)
                    nLoop = nLoop + 1

                Case "SwitchNum"
                    m_FileUserPrm.SwitchNum = CShort(strLine)
                    ReDim m_FileUserPrm.SwitchPrm(m_FileUserPrm.SwitchNum)
                    bSwitch = True
                Case "Switch"
                    If (bSwitch = False) Then
                        SetDataTbl_Trace = 0
                        Exit Function
                    End If
                    If (UBound(m_FileUserPrm.SwitchPrm) - 1) < nNumSw Then
                        SetDataTbl_Trace = 0
                        Exit Function
                    End If
                    m_FileUserPrm.SwitchPrm(nNumSw).SwitchName.No = GetNextParam(strLine)
                    m_FileUserPrm.SwitchPrm(nNumSw).SwitchName.Value = GetNextParam(strLine)
                    m_FileUserPrm.SwitchPrm(nNumSw).SwitchName.Default = GetNextParam(strLine)
                    m_FileUserPrm.SwitchPrm(nNumSw).SwitchName.Name = strLine
                Case "Switch0"
                    SetSwitchTbl(m_FileUserPrm.SwitchPrm(nNumSw).Switch0Value, strLine)
                Case "Switch1"
                    SetSwitchTbl(m_FileUserPrm.SwitchPrm(nNumSw).Switch1Value, strLine)
                Case "Switch2"
                    SetSwitchTbl(m_FileUserPrm.SwitchPrm(nNumSw).Switch2Value, strLine)
                Case "Switch3"
                    SetSwitchTbl(m_FileUserPrm.SwitchPrm(nNumSw).Switch3Value, strLine)
                    nNumSw = nNumSw + 1
                Case "CommentCnt"
                    m_FileUserPrm.CommentCnt = CShort(strLine)
                Case "Comment"
                    m_FileUserPrm.Comment = RestoreCRLF(strLine)
                Case Else
                    ' An unknown key rejects the whole trace file, even after the earlier fields
                    ' have been stored.
                    SetDataTbl_Trace = 0
                    Exit Function

            End Select

        Next i

        ' Reached only when every line matched a known key and no check failed.
        SetDataTbl_Trace = True

    End Function

    ''' <summary>
    ''' Loads a comparison of user parameters into m_FileUserCompare, with header keys going to
    ''' m_FileHeader; File-Spec is stored but not checked here. Each record is a UserName line, then
    ''' a UserValue line with the first value and unit, then a CompareValue line with the second
    ''' value and unit. Only CompareValue advances nNumUser, so a record without its CompareValue
    ''' line is overwritten by the next one. Unknown keys return 0.
    ''' </summary>
    Public Function SetDataTbl_UserCompare() As Integer
        Dim ParamName As String
        Dim nNum As Short
        Dim strLine As String
        Dim nNumUser As Short
        Dim bUser As Boolean

        Dim i As Short

        Dim nLoop As Short

        nLoop = 0
        nNumUser = 0
        bUser = False

        For i = 0 To m_nTotal - 1
            strLine = m_strBuff(i)
            ParamName = GetNextParam(strLine)

            Select Case ParamName
                Case "File-Spec"
                    m_FileHeader.FileSpec = CShort(strLine)
                Case "FileType"
                    m_FileHeader.FileType = strLine
                Case "Made-by"
                    m_FileHeader.MadeBy = strLine
                Case "DateTime"
                    m_FileHeader.DateTime = strLine
                Case "MechaInfo"
                    m_FileHeader.MechaInfo = strLine
                Case "File"
                    m_FileHeader.File = strLine

                Case "ListHeader"
                    ' ListHeader holds six column captions in fixed order, each read as a single
                    ' field.
                    m_FileUserCompare.Header.Number = GetNextParam(strLine)         'No
                    m_FileUserCompare.Header.Name = GetNextParam(strLine)           '√∞ €√—µ∞?
                    m_FileUserCompare.Header.Value = GetNextParam(strLine)          '“≤Ôíl(ˆ“äÓèÄí l)
                    m_FileUserCompare.Header.Unit = GetNextParam(strLine)           '“≤ÔíPà 
                    m_FileUserCompare.Header.DriveValue = GetNextParam(strLine)     '“≤Ôíl(ëºëŒÃ◊Ìœèã)
                    m_FileUserCompare.Header.DriveUnit = GetNextParam(strLine)      '“≤ÔíPà (ëºëŒÃ◊Ìœèã)
                Case "UserNum"
                    m_FileUserCompare.CompareNum = CShort(strLine)
                    ' Sized to CompareNum+1 slots. The check below accepts CompareNum records: for
                    ' example, 4 allows indices 0 to 3 and rejects a fifth UserName line.
                    ReDim m_FileUserCompare.ComparePrm(m_FileUserCompare.CompareNum)
                    bUser = True
                Case "UserName"
                    If (bUser = False) Then
                        SetDataTbl_UserCompare = 0
                        Exit Function
                    End If
                    If (UBound(m_FileUserCompare.ComparePrm) - 1) < nNumUser Then
                        SetDataTbl_UserCompare = 0
                        Exit Function
                    End If
                    ' The number is a single field and the rest of the line is the name.
                    m_FileUserCompare.ComparePrm(nNumUser).UserName.No = GetNextParam(strLine)                          'No
                    m_FileUserCompare.ComparePrm(nNumUser).UserName.Name = strLine                                      '√∞ €√—µ∞?
                Case "UserValue"    '“≤Ôíl(ˆ“äÓèÄí l),“≤ÔíPà 
                    m_FileUserCompare.ComparePrm(nNumUser).CompareValue.Value = GetNextParam(strLine)
                    m_FileUserCompare.ComparePrm(nNumUser).CompareValue.Unit = GetNextParam(strLine)
                Case "CompareValue" '“≤Ôíl(ëºëŒÃ◊Ìœèã),“≤ÔíPà (ëºëŒÃ◊Ìœèã)
                    m_FileUserCompare.ComparePrm(nNumUser).CompareValue.DriveValue = GetNextParam(strLine)
                    m_FileUserCompare.ComparePrm(nNumUser).CompareValue.DriveUnit = GetNextParam(strLine)
                    ' The record is complete only after this line, so the next UserName starts a
                    ' new slot.
                    nNumUser = nNumUser + 1
                Case Else
                    SetDataTbl_UserCompare = 0
                    Exit Function

            End Select

        Next i

        SetDataTbl_UserCompare = True

    End Function
	
	''' <summary>
	''' Loads an oscillo capture into m_FileOscillo, plus header keys and a user-parameter block
	''' without switches, so any Switch key rejects the file. Unlike the trace loader, it does not
	''' clear m_FileOscillo first, so keys absent from this file keep values from an earlier load,
	''' including cursor info skipped because of CursolSelect. Only two cursor lines are recognized,
	''' and File-Spec is not checked.
	''' </summary>
	Public Function SetDataTbl_Oscillo() As Integer
        Dim ParamName As String
        Dim nNum As Short
        Dim strLine As String
        Dim nNumSw As Short
        Dim bUser As Boolean
        Dim bSwitch As Boolean

        Dim i As Short
        Dim nLoop As Short

        nLoop = 0
        nNumSw = 0
        bUser = False
        bSwitch = False

        For i = 0 To m_nTotal - 1
            strLine = m_strBuff(i)
            ParamName = GetNextParam(strLine)

            Select Case ParamName
                Case "File-Spec"
                    m_FileHeader.FileSpec = CShort(strLine)
                Case "FileType"
                    m_FileHeader.FileType = strLine
                Case "Made-by"
                    m_FileHeader.MadeBy = strLine
                Case "DateTime"
                    m_FileHeader.DateTime = strLine
                Case "MechaInfo"
                    m_FileHeader.MechaInfo = strLine
                Case "File"
                    m_FileHeader.File = strLine
                Case "OscilloGraphColor"
                    ' The keys ending in Color fill the fields ending in C.
                    m_FileOscillo.OscilloGraphC = strLine
                Case "OscilloGraph"
                    m_FileOscillo.OscilloGraph = strLine
                Case "OscilloGraphNoteColor"
                    m_FileOscillo.OscilloNoteC = strLine
                Case "OscilloGraphNote"
                    m_FileOscillo.OscilloNote = strLine
                Case "CursolSelect"
                    m_FileOscillo.CursolSelect = CShort(strLine)

                Case "CursolInfo1"
                    ' Same CursolSelect rule as the trace loader: a value of 1 takes only
                    ' CursolInfo1, and CursolInfo2 is then ignored.
                    If (m_FileOscillo.CursolSelect > 0) Then
                        m_FileOscillo.CursolInfo1.CurA = GetNextParam(strLine)
                        m_FileOscillo.CursolInfo1.CurB = GetNextParam(strLine)
                        m_FileOscillo.CursolInfo1.B_A = GetNextParam(strLine)
                        m_FileOscillo.CursolInfo1.Name = strLine
                    End If

                Case "CursolInfo2"
                    If (m_FileOscillo.CursolSelect > 1) Then
                        m_FileOscillo.CursolInfo2.CurA = GetNextParam(strLine)
                        m_FileOscillo.CursolInfo2.CurB = GetNextParam(strLine)
                        m_FileOscillo.CursolInfo2.B_A = GetNextParam(strLine)
                        m_FileOscillo.CursolInfo2.Name = strLine
                    End If

                Case "StartTime"
                    ' StartTime keeps one name field and the rest of the line as its value, while
                    ' DispData reads both name and value as single fields.
                    m_FileOscillo.StartTime.Name = GetNextParam(strLine)
                    m_FileOscillo.StartTime.Value = strLine

                Case "DispData"

                    m_FileOscillo.DispData.Name = GetNextParam(strLine)
                    m_FileOscillo.DispData.Value = GetNextParam(strLine)

                Case "UserNum"
                    ' Same sizing and bound checks for user entries as SetDataTbl_User.
                    m_FileUserPrm.UserNum = CShort(strLine)
                    ReDim m_FileUserPrm.UserPrm(m_FileUserPrm.UserNum)
                    bUser = True
                Case "UserName"
                    If (bUser = False) Then
                        SetDataTbl_Oscillo = 0
                        Exit Function
                    End If
                    If (UBound(m_FileUserPrm.UserPrm) - 1) < nLoop Then
                        SetDataTbl_Oscillo = 0
                        Exit Function
                    End If
                    m_FileUserPrm.UserPrm(nLoop).UserName.No = GetNextParam(strLine)
                    m_FileUserPrm.UserPrm(nLoop).UserName.Name = strLine
                Case "UserValue"
                    m_FileUserPrm.UserPrm(nLoop).UserValue.Value = GetNextParam(strLine)
                    m_FileUserPrm.UserPrm(nLoop).UserValue.Default = GetNextParam(strLine)
                    m_FileUserPrm.UserPrm(nLoop).UserValue.Unit = GetNextParam(strLine)
                    nLoop = nLoop + 1

                Case "CommentCnt"
                    m_FileUserPrm.CommentCnt = CShort(strLine)
                Case "Comment"
                    m_FileUserPrm.Comment = RestoreCRLF(strLine)
                Case Else
                    ' Any other key, including SwitchNum or Switch, rejects the file.
                    SetDataTbl_Oscillo = 0
                    Exit Function

            End Select

        Next i

        SetDataTbl_Oscillo = True

    End Function
	
	''' <summary>
	''' Loads localized strings into m_strStringRes by number: ResCnt sizes the table and ResString
	''' lines fill it. Unknown keys are skipped, and the function never returns 0.
	''' </summary>
	Public Function SetLocalize_PrnExe() As Integer
        Dim ParamName As String
        Dim strLine As String
        Dim nNum As Short
        Dim nRet As Short
        Dim i As Short

        For i = 0 To m_nTotal - 1
            strLine = m_strBuff(i)
            ParamName = GetNextParam(strLine)

            Select Case ParamName
                Case "File-Spec"
                    m_FileHeader.FileSpec = CShort(strLine)
                Case "FileType"
                    m_FileHeader.FileType = strLine
                Case "Made-by"
                    m_FileHeader.MadeBy = strLine
                Case "DateTime"
                    m_FileHeader.DateTime = strLine
                Case "ResCnt"
                    ' ReDim without Preserve means a second ResCnt line discards strings already
                    ' stored. nNum stays 0 until ResCnt is seen, so ResString lines before it fail
                    ' the range test below and are dropped.
                    nNum = CShort(strLine)
                    ReDim m_strStringRes(nNum)
                Case "ResString"
                    nRet = CShort(GetNextParam(strLine))
                    ' The index must lie from 1 to nNum. Example: with ResCnt 5, ResString 5 is
                    ' stored while 0 and 6 are dropped, so slot 0 is never filled. The 0& literal
                    ' is a Long zero, and the comparison widens nRet to match.
                    If nRet <= nNum And nRet > 0& Then
                        m_strStringRes(nRet) = strLine
                    End If
            End Select

        Next i

        SetLocalize_PrnExe = True

    End Function

    '	add start	Aug.23
    Public Function SetDataTbl_ReplacerResult() As Integer

        ' Loads a replacer result list into m_FileReplacerResult: header keys go to m_FileHeader,
        ' Base1 to Base5 and Target1 to Target5 go into HEADER_DRIVEINFO, ListHeader supplies the
        ' six column captions, and each ReplacerResultValue line adds one record. nNumSw counts
        ' the records and bUser shows that the count line was seen. Unknown keys return 0, and
        ' File-Spec is not checked.
        Dim nNumSw As Short
        Dim bUser As Boolean

        Dim strLine As String
        Dim ParamName As String

        Dim i As Short
        Dim nLoop As Short

        nLoop = 0
        nNumSw = 0
        bUser = False

        For i = 0 To m_nTotal - 1
            strLine = m_strBuff(i)
            ParamName = GetNextParam(strLine)

            Select Case ParamName
                Case "File-Spec"
                    m_FileHeader.FileSpec = CShort(strLine)
                Case "FileType"
                    m_FileHeader.FileType = strLine
                Case "Made-by"
                    m_FileHeader.MadeBy = strLine
                Case "DateTime"
                    m_FileHeader.DateTime = strLine
                Case "MechaInfo"
                    m_FileHeader.MechaInfo = strLine
                Case "File"
                    m_FileHeader.File = strLine
                    '	add start	Sep.2
                Case "Base1"
                    ' Base and Target values are kept as the whole rest of the line.
                    m_FileReplacerResult.HEADER_DRIVEINFO.strBase1 = strLine
                Case "Base2"
                    m_FileReplacerResult.HEADER_DRIVEINFO.strBase2 = strLine
                Case "Base3"
                    m_FileReplacerResult.HEADER_DRIVEINFO.strBase3 = strLine
                Case "Base4"
                    m_FileReplacerResult.HEADER_DRIVEINFO.strBase4 = strLine
                Case "Base5"
                    m_FileReplacerResult.HEADER_DRIVEINFO.strBase5 = strLine

                    '*****20041112
                Case "Target1"
                    m_FileReplacerResult.HEADER_DRIVEINFO.strTarget1 = strLine
                Case "Target2"
                    m_FileReplacerResult.HEADER_DRIVEINFO.strTarget2 = strLine
                Case "Target3"
                    m_FileReplacerResult.HEADER_DRIVEINFO.strTarget3 = strLine
                Case "Target4"
                    m_FileReplacerResult.HEADER_DRIVEINFO.strTarget4 = strLine
                Case "Target5"
                    m_FileReplacerResult.HEADER_DRIVEINFO.strTarget5 = strLine
                    '	add end
                Case "ListHeader"
                    m_FileReplacerResult.Header.strResult = GetNextParam(strLine)
                    m_FileReplacerResult.Header.strBaseNo = GetNextParam(strLine)
                    m_FileReplacerResult.Header.strBaseValue = GetNextParam(strLine)
                    m_FileReplacerResult.Header.strTargetNo = GetNextParam(strLine)
                    m_FileReplacerResult.Header.strTargetValue = GetNextParam(strLine)
                    m_FileReplacerResult.Header.strOther = GetNextParam(strLine)
                Case "ReplacerResultNum"
                    m_FileReplacerResult.ReplacerResultNum = CShort(strLine)
                    ' Sized to ReplacerResultNum+1 slots. The check below accepts
                    ' ReplacerResultNum records: for example, 2 allows indices 0 and 1 and rejects
                    ' a third value line.
                    ReDim m_FileReplacerResult.ReplacerResultData(m_FileReplacerResult.ReplacerResultNum)
                    bUser = True
                Case "ReplacerResultValue"
                    If (bUser = False) Then
                        SetDataTbl_ReplacerResult = 0
                        Exit Function
                    End If
                    If (UBound(m_FileReplacerResult.ReplacerResultData) - 1) < nNumSw Then
                        SetDataTbl_ReplacerResult = 0
                        Exit Function
                    End If
                    ' Six single fields in the same order as the ListHeader captions. Each line is
                    ' a complete record, so nNumSw advances on every accepted line.
                    m_FileReplacerResult.ReplacerResultData(nNumSw).Data.strResult = GetNextParam(strLine)
                    m_FileReplacerResult.ReplacerResultData(nNumSw).Data.strBaseNo = GetNextParam(strLine)
                    m_FileReplacerResult.ReplacerResultData(nNumSw).Data.strBaseValue = GetNextParam(strLine)
                    m_FileReplacerResult.ReplacerResultData(nNumSw).Data.strTargetNo = GetNextParam(strLine)
                    m_FileReplacerResult.ReplacerResultData(nNumSw).Data.strTargetValue = GetNextParam(strLine)
                    m_FileReplacerResult.ReplacerResultData(nNumSw).Data.strOther = GetNextParam(strLine)
                    nNumSw = nNumSw + 1
                Case Else
                    SetDataTbl_ReplacerResult = 0
                    Exit Function

            End Select

        Next i


        ' Reached only when every line matched a known key and the record count stayed within
        ' bounds.
        SetDataTbl_ReplacerResult = True

    End Function
    '------------------------------------------------------------------
End Module
