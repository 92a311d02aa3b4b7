' Provides a panel for the trace print options. On load it applies the dialog font and resource
' captions, copies the header, footer and item settings from m_FilePrintOption into the check
' boxes and title box, and reads the overlap mode and count from Trace.tmp in the temporary
' folder. The check box and title handlers then write each change straight back into
' m_FilePrintOption.TraceHeader or TraceOption, so that shared structure is the only store. The
' nInitialed flag keeps those handlers idle until loading has finished. After that, Load calls
' three handlers directly to push the initial state and set the dependent Enabled flags.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class InfTrace
	Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Stays False while Load fills the controls. The title handler and every check box handler
    ''' exit early until it is True, so the values being loaded are not written back over
    ''' m_FilePrintOption midway.
    ''' </summary>
    Dim nInitialed As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The check box handlers are attached here rather than with Handles. They fire from now
        ' on, including for the CheckState assignments in Load, which is why each one tests
        ' nInitialed first.
        AddHandler chkFooter.CheckStateChanged, AddressOf chkFooter_CheckStateChanged
        AddHandler chkItemEtc.CheckStateChanged, AddressOf chkItemEtc_CheckStateChanged
        AddHandler chkItemOverlap.CheckStateChanged, AddressOf chkItemOverlap_CheckStateChanged
        AddHandler chkHeader.CheckStateChanged, AddressOf chkHeader_CheckStateChanged
        AddHandler chkItemGraph.CheckStateChanged, AddressOf chkItemGraph_CheckStateChanged
        AddHandler chkItemUser.CheckStateChanged, AddressOf chkItemUser_CheckStateChanged
    End Sub

    ''' <summary>
    ''' Copies the title into the print options only when ChkChrCnt, given 40 and the text box,
    ''' returns non-zero. On a zero result the stored TitleName keeps its previous value while the
    ''' text box still shows the new text.
    ''' </summary>
    Private Sub txtTitle_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTitle.TextChanged
        Dim stbuf As Integer

        If Not nInitialed Then Exit Sub

        stbuf = ChkChrCnt(40, txtTitle)

        If stbuf <> 0 Then
            m_FilePrintOption.TraceHeader.TitleName = txtTitle.Text
        End If
    End Sub

    ''' <summary>
    ''' Runs on Load although named Show. The order matters: fonts and captions come first, then
    ''' control values from m_FilePrintOption, then the overlap values from the temp file, and only
    ''' then nInitialed and the directly called handlers.
    ''' </summary>
    Private Sub UserControl_Show(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strBuf As String, nLoadFlag As Short
        Dim nTmpInd As Short
        Dim strTemp As String

        SetFont()
        SetControlString()

        chkHeader(0).CheckState = m_FilePrintOption.TraceHeader.Title
        txtTitle.Text = m_FilePrintOption.TraceHeader.TitleName
        chkHeader(1).CheckState = m_FilePrintOption.TraceHeader.Type
        chkHeader(2).CheckState = m_FilePrintOption.TraceHeader.PrnDate
        chkHeader(3).CheckState = m_FilePrintOption.TraceHeader.FileName
        chkFooter.CheckState = m_FilePrintOption.TraceHeader.Page

        'Item
        'Sub Routine
        strBuf = m_strPathTMP & "Trace.tmp"
        ' The return value is used as the number of lines held in m_strBuff. At zero or less the
        ' scan is skipped and both overlap globals keep whatever they held before.
        m_nTotal = ReadFile(strBuf)

        If m_nTotal > 0 Then
            ' Both values are reset before scanning, so a key that never appears reads as 0.
            m_nTraceOverlap = 0
            m_nTraceOverlapNum = 0
            nTmpInd = 0

            For nLoadFlag = 0 To m_nTotal - 1
                strBuf = m_strBuff(nLoadFlag)
                ' GetNextParam yields the key, and strBuf itself is then converted with CShort as
                ' the value, so a non-numeric value throws here.
                strTemp = GetNextParam(strBuf)
                Select Case strTemp
                    Case "OverlapMode"
                        m_nTraceOverlap = CShort(strBuf)
                        nTmpInd = nTmpInd + 1
                        If m_nTraceOverlap = 0 Then
                            'Over Lap Cancel 나타낼 때 다이어그램 갱신시
                            Exit For
                        End If
                    Case "OverlapNum"
                        m_nTraceOverlapNum = CShort(strBuf)
                        nTmpInd = nTmpInd + 1
                End Select

                ' nTmpInd counts key hits, so the scan ends after two hits or when OverlapMode is
                ' 0. For example, lines OverlapNum 3 then OverlapMode 2 give m_nTraceOverlapNum 3
                ' and m_nTraceOverlap 2 and stop at the second line. If OverlapMode 0 comes first,
                ' OverlapNum is never read and stays 0. A key repeated twice also reaches 2.
                If nTmpInd = 2 Then
                    Exit For
                End If
            Next nLoadFlag
        End If

        chkItemOverlap.CheckState = m_FilePrintOption.TraceOption.OverlapData

        ' In the Trace module with overlap mode 0 the overlap box is greyed out, but its check
        ' state was still loaded from OverlapData just above.
        If m_strExecModule = "Trace" And m_nTraceOverlap = 0 Then
            chkItemOverlap.Enabled = False
        End If

        chkItemGraph(0).CheckState = m_FilePrintOption.TraceOption.Trigger
        chkItemGraph(1).CheckState = m_FilePrintOption.TraceOption.DataDate

        chkItemUser(0).CheckState = m_FilePrintOption.TraceOption.UserPrm
        chkItemUser(1).CheckState = m_FilePrintOption.TraceOption.Name
        chkItemUser(2).CheckState = m_FilePrintOption.TraceOption.Switch
        chkItemUser(3).CheckState = m_FilePrintOption.TraceOption.Unit
        chkItemUser(4).CheckState = m_FilePrintOption.TraceOption.Default
        chkItemEtc.CheckState = m_FilePrintOption.TraceOption.Comment

        ' Set only after every control holds its loaded value. From here on, each handler writes
        ' to m_FilePrintOption.
        nInitialed = True

        'ARMS로 실행시 사용자선택 항목과 출력설정 내용이 틀리므로 Code값을
        '모두 설정하여 준다.
        chkHeader_CheckStateChanged(chkHeader(0), e)
        ' Only the first header box and the first user box are replayed, because only their cases
        ' set Enabled on other controls: the title box and user boxes 1 to 4. The overlap handler
        ' ignores its sender, so the UserControl's sender can be passed.
        chkItemOverlap_CheckStateChanged(sender, e)
        chkItemUser_CheckStateChanged(chkItemUser(0), e)
    End Sub

    ''' <summary>
    ''' Captions come from m_strStringRes by fixed index, so that table must be filled before Load
    ''' runs. The index comments record which entry each control uses.
    ''' </summary>
    Private Sub SetControlString()
        '==================================================
        '              Tab - Header/Footer
        '         Tab1="Header/Footer"
        '         'm_nLoadStrNo=18
        '==================================================
        SSTab1.TabPages(0).Text = m_strStringRes(18)
        'm_nLoadStrNo=20
        Label2.Text = m_strStringRes(20)
        'm_nLoadStrNo=21
        chkHeader(0).Text = m_strStringRes(21)
        'm_nLoadStrNo=22
        chkHeader(1).Text = m_strStringRes(22)
        'm_nLoadStrNo=23
        chkHeader(2).Text = m_strStringRes(23)
        'm_nLoadStrNo=24
        chkHeader(3).Text = m_strStringRes(24)
        'm_nLoadStrNo=25
        Label3.Text = m_strStringRes(25)
        'm_nLoadStrNo=26
        chkFooter.Text = m_strStringRes(26)
        '==================================================
        '               Tab - Item List
        '         Tab1="Item List"
        '         'm_nLoadStrNo=19
        '==================================================
        SSTab1.TabPages(1).Text = m_strStringRes(19)
        'm_nLoadStrNo=173
        Label6.Text = m_strStringRes(173)
        'm_nLoadStrNo=174
        Label4.Text = m_strStringRes(174)
        'm_nLoadStrNo=175
        Label5.Text = m_strStringRes(175)
        'm_nLoadStrNo=37
        Label1.Text = m_strStringRes(37)

        'm_nLoadStrNo=176
        chkItemOverlap.Text = m_strStringRes(176)
        'm_nLoadStrNo=177
        chkItemGraph(0).Text = m_strStringRes(177)
        'm_nLoadStrNo=178
        chkItemGraph(1).Text = m_strStringRes(178)
        'm_nLoadStrNo=179
        chkItemUser(0).Text = m_strStringRes(179)
        'm_nLoadStrNo=180
        chkItemUser(1).Text = m_strStringRes(180)
        'm_nLoadStrNo=181
        chkItemUser(2).Text = m_strStringRes(181)
        'm_nLoadStrNo=182
        chkItemUser(3).Text = m_strStringRes(182)
        'm_nLoadStrNo=183
        chkItemUser(4).Text = m_strStringRes(183)
        'm_nLoadStrNo=38
        chkItemEtc.Text = m_strStringRes(38)
    End Sub

    ''' <summary>
    ''' Each control gets the font name from entry 140 and then the size from entry 141.
    ''' FontChangeName and FontChangeSize return a new Font, which is why every result is assigned
    ''' back.
    ''' </summary>
    Private Sub SetFont()
        '==================================================
        '          대화상자에서 사용하는 폰트변환 string정보 구함
        '          '140 = 폰트명
        '          '141 = 폰트크기(8 or 10)
        '==================================================
        Dim i As Short

        '폰트변환
        Me.Font = VB6.FontChangeName(Me.Font, m_strStringRes(140))
        chkFooter.Font = VB6.FontChangeName(chkFooter.Font, m_strStringRes(140))
        ' The loop bounds match the control array sizes used elsewhere: four header boxes, five
        ' user boxes and two graph boxes.
        For i = 0 To 3
            chkHeader(i).Font = VB6.FontChangeName(chkHeader(i).Font, m_strStringRes(140))
        Next i
        chkItemEtc.Font = VB6.FontChangeName(chkItemEtc.Font, m_strStringRes(140))
        For i = 0 To 4
            chkItemUser(i).Font = VB6.FontChangeName(chkItemUser(i).Font, m_strStringRes(140))
        Next i
        For i = 0 To 1
            chkItemGraph(i).Font = VB6.FontChangeName(chkItemUser(i).Font, m_strStringRes(140))
        Next i
        Label1.Font = VB6.FontChangeName(Label1.Font, m_strStringRes(140))
        Label2.Font = VB6.FontChangeName(Label2.Font, m_strStringRes(140))
        Label3.Font = VB6.FontChangeName(Label3.Font, m_strStringRes(140))
        Label4.Font = VB6.FontChangeName(Label4.Font, m_strStringRes(140))
        Label5.Font = VB6.FontChangeName(Label4.Font, m_strStringRes(140))
        Label6.Font = VB6.FontChangeName(Label4.Font, m_strStringRes(140))
        SSTab1.Font = VB6.FontChangeName(SSTab1.Font, m_strStringRes(140))
        txtTitle.Font = VB6.FontChangeName(txtTitle.Font, m_strStringRes(140))
        chkItemOverlap.Font = VB6.FontChangeName(chkItemUser(i).Font, m_strStringRes(140))
        chkItemEtc.Font = VB6.FontChangeName(chkItemUser(i).Font, m_strStringRes(140))

        '폰트크기변환
        Me.Font = VB6.FontChangeSize(Me.Font, CDec(m_strStringRes(141)))
        ' CDec converts the size text, so entry 141 must be numeric; for example, "10" gives a
        ' 10-point font.
        chkFooter.Font = VB6.FontChangeSize(chkFooter.Font, CDec(m_strStringRes(141)))
        For i = 0 To 3
            chkHeader(i).Font = VB6.FontChangeSize(chkHeader(i).Font, CDec(m_strStringRes(141)))
        Next i
        chkItemEtc.Font = VB6.FontChangeSize(chkItemEtc.Font, CDec(m_strStringRes(141)))
        For i = 0 To 4
            chkItemUser(i).Font = VB6.FontChangeSize(chkItemUser(i).Font, CDec(m_strStringRes(141)))
        Next i
        For i = 0 To 1
            chkItemGraph(i).Font = VB6.FontChangeSize(chkItemUser(i).Font, CDec(m_strStringRes(141)))
        Next i
        Label1.Font = VB6.FontChangeSize(Label1.Font, CDec(m_strStringRes(141)))
        Label2.Font = VB6.FontChangeSize(Label2.Font, CDec(m_strStringRes(141)))
        Label3.Font = VB6.FontChangeSize(Label3.Font, CDec(m_strStringRes(141)))
        Label4.Font = VB6.FontChangeSize(Label4.Font, CDec(m_strStringRes(141)))
        Label5.Font = VB6.FontChangeSize(Label5.Font, CDec(m_strStringRes(141)))
        Label6.Font = VB6.FontChangeSize(Label6.Font, CDec(m_strStringRes(141)))
        SSTab1.Font = VB6.FontChangeSize(SSTab1.Font, CDec(m_strStringRes(141)))
        txtTitle.Font = VB6.FontChangeSize(txtTitle.Font, CDec(m_strStringRes(141)))
        chkItemOverlap.Font = VB6.FontChangeSize(chkItemUser(i).Font, CDec(m_strStringRes(141)))
        chkItemEtc.Font = VB6.FontChangeSize(chkItemUser(i).Font, CDec(m_strStringRes(141)))
    End Sub
	''' <summary>
	''' Stores the state of the box that changed in the field that Load reads it from.
	''' </summary>
	Private Sub chkHeader_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If nInitialed = False Then Exit Sub
		' GetIndex gives the sender's position within the chkHeader array. Index 0 also drives the
		' title box, and any index outside 0 to 3 changes nothing.
		Select Case chkHeader.GetIndex(eventSender)
			Case 0
				m_FilePrintOption.TraceHeader.Title = chkHeader(0).CheckState
				' The title box stays enabled for both Checked and Indeterminate. Only Unchecked
				' disables it, and the stored TitleName is kept.
				txtTitle.Enabled = (chkHeader(0).CheckState <> System.Windows.Forms.CheckState.Unchecked)
			Case 1
				m_FilePrintOption.TraceHeader.Type = chkHeader(1).CheckState
			Case 2
				m_FilePrintOption.TraceHeader.PrnDate = chkHeader(2).CheckState
			Case 3
				m_FilePrintOption.TraceHeader.FileName = chkHeader(3).CheckState
		End Select
	End Sub

	Private Sub chkFooter_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If nInitialed = False Then Exit Sub
		' The footer is a single box, so no index lookup is needed.
		m_FilePrintOption.TraceHeader.Page = chkFooter.CheckState
	End Sub

	Private Sub chkItemOverlap_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If nInitialed = False Then Exit Sub
		' Load also calls this directly once, so OverlapData receives the box state even when Load
		' has disabled the box.
		m_FilePrintOption.TraceOption.OverlapData = chkItemOverlap.CheckState
	End Sub

	''' <summary>
	''' Stores the state of the box that changed in the field that Load reads it from.
	''' </summary>
	Private Sub chkItemGraph_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If nInitialed = False Then Exit Sub
		' Index 0 maps to Trigger and 1 to DataDate, the same pairing Load uses when filling the
		' boxes.
		Select Case chkItemGraph.GetIndex(eventSender)
			Case 0
				m_FilePrintOption.TraceOption.Trigger = chkItemGraph(0).CheckState
			Case 1
				m_FilePrintOption.TraceOption.DataDate = chkItemGraph(1).CheckState
		End Select
	End Sub

	''' <summary>
	''' Stores the state of the box that changed in the field that Load reads it from.
	''' </summary>
	Private Sub chkItemUser_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If nInitialed = False Then Exit Sub
		' Only index 0 changes other controls. The other indexes just store their own box.
		Select Case chkItemUser.GetIndex(eventSender)
			Case 0
				m_FilePrintOption.TraceOption.UserPrm = chkItemUser(0).CheckState
				' Name, switches, unit and default belong to the parameters and go with them.
				For i As Short = 1 To 4
					' Unchecking the first box disables boxes 1 to 4 but leaves their check states
					' and stored values unchanged. Indeterminate keeps them enabled.
					chkItemUser(i).Enabled = (chkItemUser(0).CheckState <> System.Windows.Forms.CheckState.Unchecked)
				Next
			Case 1
				m_FilePrintOption.TraceOption.Name = chkItemUser(1).CheckState
			Case 2
				m_FilePrintOption.TraceOption.Switch = chkItemUser(2).CheckState
			Case 3
				m_FilePrintOption.TraceOption.Unit = chkItemUser(3).CheckState
			Case 4
				m_FilePrintOption.TraceOption.Default = chkItemUser(4).CheckState
		End Select
	End Sub

	Private Sub chkItemEtc_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If nInitialed = False Then Exit Sub
		' Like the footer, a single box written to the Comment field without an index lookup.
		m_FilePrintOption.TraceOption.Comment = chkItemEtc.CheckState
	End Sub
End Class
