' A single form is a test bench for one TextBox, txtTest. Each other control changes one of its
' properties or calls one of its methods, and txtTest's own events write its text, length,
' selection and last key into labels and boxes. Main runs the form's message loop, and Load fills
' the IME combo box before any selection can reach its handler. The only state kept outside the
' controls is mblnEventOK: chkEvent sets it, and the focus and validation handlers read it to
' decide whether to show a message box naming their event.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Public Class frmMain

    ''' <summary>
    ''' InitializeComponent creates every control that the handlers below read or write, so it has
    ''' to run before any other code touches them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The clipboard calls and the FontDialog need a single-threaded apartment. Application.Run
    ''' blocks until the form closes.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmMain)
    End Sub

#Region "Constants"
    ''' <summary>
    ''' lblMSG shows this text while neither focus nor the pointer is on txtTest, and shows the next
    ''' constant while either one is.
    ''' </summary>
    Private Const mcstrMSGStart As String = "テキストボックスの実験"
    Private Const mcstrMSGInput As String = "テキストを入力してください"
#End Region

#Region "Variables"
    ''' <summary>
    ''' Starts False, so the events run silently until chkEvent is ticked. Only
    ''' chkEvent_CheckedChanged writes it.
    ''' </summary>
    Private mblnEventOK As Boolean = False
#End Region

#Region "Form Events"
    ''' <summary>
    ''' The combo box is filled here once, so a user can pick an item only after it holds every
    ''' ImeMode name.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'IMEModeコンボボックス作成
        Call mprcIMEComboMake()
        lblMSG.Text = mcstrMSGStart
    End Sub
#End Region

#Region "TextBox Events"

    ''' <summary>
    ''' Runs for every text change, including those made by Clear, Cut, Paste, Undo and AppendText
    ''' from the buttons, not only by typing. After a keystroke the selection is usually empty, so
    ''' lblSelectedText is normally cleared here.
    ''' </summary>
    Private Sub txtTest_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTest.TextChanged
        lblCopy.Text = txtTest.Text
        lblSelectedText.Text = txtTest.SelectedText
        txtTextLength.Text = txtTest.TextLength.ToString
    End Sub

    ''' <summary>
    ''' Focus and the pointer both drive lblMSG, so whichever of Enter, Leave, MouseEnter or
    ''' MouseLeave came last decides the message.
    ''' </summary>
    Private Sub txtTest_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTest.Enter
        If mblnEventOK Then
            MessageBox.Show("Enter")
        End If
        lblMSG.Text = mcstrMSGInput
    End Sub

    Private Sub txtTest_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTest.Leave
        If mblnEventOK Then
            MessageBox.Show("Leave")
        End If
        lblMSG.Text = mcstrMSGStart
    End Sub

    ''' <summary>
    ''' e.Cancel is never set, so validation always succeeds and focus always moves on.
    ''' </summary>
    Private Sub txtTest_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTest.Validating
        If mblnEventOK Then
            MessageBox.Show("Validating")
        End If
    End Sub

    Private Sub txtTest_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTest.Validated
        If mblnEventOK Then
            MessageBox.Show("LostFocus")
        End If
    End Sub

    ''' <summary>
    ''' A change to the selection alone raises no TextChanged, so KeyUp and MouseUp refresh the
    ''' selection display. They write into the same boxes that btnSelect reads back, so Select
    ''' reuses the last selection unless the user edits them.
    ''' </summary>
    Private Sub txtTest_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTest.KeyUp
        lblSelectedText.Text = txtTest.SelectedText
        txtSelectionStart.Text = txtTest.SelectionStart.ToString
        txtSelectionLength.Text = txtTest.SelectionLength.ToString
    End Sub

    ''' <summary>
    ''' Shows the Keys name of the key, such as "A" or "Return". A modifier pressed on its own shows
    ''' as its own code, such as "ShiftKey".
    ''' </summary>
    Private Sub txtTest_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTest.KeyDown
        lblKey.Text = e.KeyCode.ToString
    End Sub

    Private Sub txtTest_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTest.MouseEnter
        lblMSG.Text = mcstrMSGInput
    End Sub

    Private Sub txtTest_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTest.MouseLeave
        lblMSG.Text = mcstrMSGStart
    End Sub

    Private Sub txtTest_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTest.MouseUp
        lblSelectedText.Text = txtTest.SelectedText
        txtSelectionStart.Text = txtTest.SelectionStart.ToString
        txtSelectionLength.Text = txtTest.SelectionLength.ToString
    End Sub

#End Region

#Region " Change Property "

    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged
        ' Option Strict Off lets a String go into the Char property, and only its first character
        ' is used: "*" and "*#" both give '*'.
        txtTest.PasswordChar = txtPassword.Text    'パスワード変更
    End Sub

    Private Sub txtMaxLength_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaxLength.TextChanged
        Dim intMaxLength As Integer

        ' Only whole numbers of zero or more are applied. Text such as "abc" or "-1" leaves
        ' MaxLength unchanged. The limit applies to typing, not to text added by AppendText.
        If Integer.TryParse(txtMaxLength.Text, intMaxLength) AndAlso intMaxLength >= 0 Then
            txtTest.MaxLength = intMaxLength
        End If
    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()  'フォームを閉じる
    End Sub

    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        'フォント変更
        Dim dlgFont As New FontDialog

        With dlgFont
            ' Any result other than Cancel applies the font. The dialog opens on its default font,
            ' not on txtTest's current one.
            If .ShowDialog <> DialogResult.Cancel Then
                txtTest.Font = .Font
            End If
        End With
    End Sub

    Private Sub btnLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLines.Click
        Dim intLoopC As Integer
        Dim strLine() As String

        ' The label is cleared and rebuilt, so a second click does not add the lines again.
        lblLines.Text = ""   'クリア
        strLine = txtTest.Lines
        '行数分のループ
        For intLoopC = 0 To strLine.GetUpperBound(0)
            lblLines.Text += strLine(intLoopC) & vbCrLf   '行表示
        Next
    End Sub

    Private Sub btnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndo.Click
        txtTest.Undo()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtTest.Clear()
    End Sub

    Private Sub btnClearUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearUndo.Click
        ' Empties the undo buffer, so a later btnUndo click has nothing to restore.
        txtTest.ClearUndo()
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        ' Focus comes first so the selection is shown highlighted once it is made.
        txtTest.Focus()
        txtTest.SelectAll()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim objData As IDataObject

        ' Nothing is copied when the selection is empty, so the clipboard and lblClipboard keep
        ' their previous contents.
        If txtTest.SelectionLength > 0 Then
            'コピー
            txtTest.Copy()

            'クリップボード内のデータが取得できる形式かどうか調べる
            objData = Clipboard.GetDataObject
            ' The clipboard is read back so the label shows what actually landed there. The check
            ' skips the update when no text format is present.
            If objData.GetDataPresent(DataFormats.Text) Then
                lblClipboard.Text = CType(objData.GetData(DataFormats.Text), String)
            End If
        End If
    End Sub

    Private Sub btnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCut.Click
        Dim objData As IDataObject

        ' Same flow as Copy, but Cut also removes the selection from txtTest, which raises
        ' TextChanged.
        If txtTest.SelectionLength > 0 Then
            'カット
            txtTest.Cut()

            'クリップボード内のデータが取得できる形式かどうか調べる
            objData = Clipboard.GetDataObject
            If objData.GetDataPresent(DataFormats.Text) Then
                lblClipboard.Text = CType(objData.GetData(DataFormats.Text), String)
            End If
        End If
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        ' Replaces the current selection, or inserts at the caret, with the clipboard text.
        txtTest.Paste()
    End Sub

    ''' <summary>
    ''' Adds txtText's contents after the last character and moves the caret to the end, whatever
    ''' the current selection is.
    ''' </summary>
    Private Sub btnAppend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppend.Click
        '文字列の追加
        txtTest.AppendText(txtText.Text)
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim intSelStart As Integer
        Dim intSelLength As Integer

        ' Both boxes must hold integers and the start must be zero or more, or nothing happens.
        ' The length is not range-checked here.
        If Integer.TryParse(txtSelectionStart.Text, intSelStart) AndAlso Integer.TryParse(txtSelectionLength.Text, intSelLength) AndAlso intSelStart >= 0 Then
            '文字列の選択
            txtTest.Select(intSelStart, intSelLength)
            ' Select raises neither KeyUp nor MouseUp, so the selected-text label is refreshed
            ' here.
            lblSelectedText.Text = txtTest.SelectedText
        End If
    End Sub

    Private Sub chkReadOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReadOnly.CheckedChanged

        ' ReadOnly blocks edits but still allows selecting and copying. Cut and Paste then leave
        ' the text unchanged.
        If chkReadOnly.Checked = True Then
            '読み取り専用
            txtTest.ReadOnly = True
        Else
            txtTest.ReadOnly = False
        End If
    End Sub

    Private Sub chkEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnabled.CheckedChanged
        ' A disabled box cannot take focus, so the focus handlers and the Enter and Leave messages
        ' stop firing for it.
        If chkEnabled.Checked = True Then
            'Enabled状態
            txtTest.Enabled = True
        Else
            'Disable状態
            txtTest.Enabled = False
        End If
    End Sub

    Private Sub chkAutosize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutosize.CheckedChanged
        If chkAutosize.Checked = True Then
            txtTest.AutoSize = True
        Else
            txtTest.AutoSize = False
        End If
    End Sub

    Private Sub chkAcceptsTab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAcceptsTab.CheckedChanged
        ' When True, Tab inserts a tab character into a multiline box instead of moving focus to
        ' the next control.
        If chkAcceptsTab.Checked = True Then
            txtTest.AcceptsTab = True
        Else
            txtTest.AcceptsTab = False
        End If
    End Sub

    Private Sub chkAcceptsReturn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAcceptsReturn.CheckedChanged
        ' This interacts with chkAcceptButton: in multiline mode with AcceptsReturn off, Enter
        ' goes to the form's AcceptButton instead of adding a new line.
        If chkAcceptsReturn.Checked = True Then
            txtTest.AcceptsReturn = True
        Else
            txtTest.AcceptsReturn = False
        End If
    End Sub

    Private Sub chkWordWrap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWordWrap.CheckedChanged
        ' This check box is visible only in multiline mode. A horizontal scroll bar appears only
        ' while wrapping is off.
        If chkWordWrap.Checked = True Then
            txtTest.WordWrap = True
        Else
            txtTest.WordWrap = False
        End If
    End Sub

    Private Sub chkAcceptButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAcceptButton.CheckedChanged
        Const cblnON As Boolean = True

        'IFでチェック判断
        If chkAcceptButton.Checked = cblnON Then
            ' While this is set, Enter in any control that does not take Enter itself clicks
            ' btnQuit, which closes the form.
            Me.AcceptButton = btnQuit   '終了ボタンを指定
            chkAcceptButton.ForeColor = Color.Red   'テキストの色を赤に変更
        Else
            Me.AcceptButton = Nothing   'ボタン指定をなし
            chkAcceptButton.ForeColor = Color.Black 'テキストの色を黒に変更
        End If
    End Sub

    Private Sub chkEvent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEvent.CheckedChanged
        Const cblnON As Boolean = True

        'IFでチェック判断
        If chkEvent.Checked = cblnON Then
            ' Turning this on makes the Enter, Leave, Validating and Validated handlers each show
            ' a message box.
            mblnEventOK = True
            chkEvent.ForeColor = Color.Red   'テキストの色を赤に変更
        Else
            mblnEventOK = False
            chkEvent.ForeColor = Color.Black 'テキストの色を黒に変更
        End If
    End Sub

    Private Sub rbtMulti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtMulti.CheckedChanged
        Const cblnON As Boolean = True

        'IFでチェック判断
        If rbtMulti.Checked = cblnON Then
            'マルチラインに変更
            With txtTest
                .MultiLine = True
                ' The height is set after MultiLine because a single-line box keeps the height
                ' given by its font.
                .Height = 60
            End With
            chkWordWrap.Visible = True
        End If
    End Sub

    Private Sub rbtSingle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtSingle.CheckedChanged
        Const cblnON As Boolean = True

        'IFでチェック判断
        If rbtSingle.Checked = cblnON Then
            ' No height is set here, so the box's size after leaving multiline mode is left to the
            ' control.
            txtTest.MultiLine = False
            chkWordWrap.Visible = False
        End If
    End Sub

    Private Sub rbtNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtNone.CheckedChanged
        ' Scroll bars appear only in multiline mode. The handlers for the other scroll-bar,
        ' alignment, casing and border buttons each map one button to one enum value.
        txtTest.ScrollBars = ScrollBars.None
    End Sub

    Private Sub rbtHorizontal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtHorizontal.CheckedChanged
        '横スクロールバー
        txtTest.ScrollBars = ScrollBars.Horizontal
    End Sub

    Private Sub rbtVertical_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtVertical.CheckedChanged
        '縦スクロールバー
        txtTest.ScrollBars = ScrollBars.Vertical
    End Sub

    Private Sub rbtBoth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtBoth.CheckedChanged
        '縦横スクロールバー
        txtTest.ScrollBars = ScrollBars.Both
    End Sub

    Private Sub rbtLeft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtLeft.CheckedChanged
        txtTest.TextAlign = HorizontalAlignment.Left
    End Sub

    Private Sub rbtCenter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtCenter.CheckedChanged
        txtTest.TextAlign = HorizontalAlignment.Center
    End Sub

    Private Sub rbtRight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtRight.CheckedChanged
        txtTest.TextAlign = HorizontalAlignment.Right
    End Sub

    Private Sub rbtNormal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtNormal.CheckedChanged
        ' The casing setting converts characters as they are entered.
        txtTest.CharacterCasing = CharacterCasing.Normal    '標準
    End Sub

    Private Sub rbtUpper_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtUpper.CheckedChanged
        txtTest.CharacterCasing = CharacterCasing.Upper    '大文字
    End Sub

    Private Sub rbtLower_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtLower.CheckedChanged
        txtTest.CharacterCasing = CharacterCasing.Lower    '小文字
    End Sub

    Private Sub rbtStyleNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtStyleNone.CheckedChanged
        '枠なし
        txtTest.BorderStyle = BorderStyle.None
    End Sub

    Private Sub rbtFixed3D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtFixed3D.CheckedChanged
        '3D
        txtTest.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub rbtFixedSingle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtFixedSingle.CheckedChanged
        '枠あり
        txtTest.BorderStyle = BorderStyle.FixedSingle
    End Sub

    ''' <summary>
    ''' Load calls this once. Calling it again would add every name a second time.
    ''' </summary>
    Private Sub mprcIMEComboMake()
        Dim strNameList() As String     '名前一覧

        'ImeMode列挙の一覧を取得
        strNameList = [Enum].GetNames(GetType(ImeMode))
        'IMEModeコンボボックスへの値追加
        cmbIMEMode.Items.AddRange(strNameList)
    End Sub

    ''' <summary>
    ''' Option Strict Off lets the Object returned by Parse go into ImeMode without a cast, and lets
    ''' SelectedItem be passed where a String is expected.
    ''' </summary>
    Private Sub cmbIMEMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIMEMode.SelectedIndexChanged
        ' The chosen name is parsed, since Enum.GetNames puts Inherit (-1) last, away from its value.
        txtTest.ImeMode = [Enum].Parse(GetType(ImeMode), cmbIMEMode.SelectedItem)  'ImeModeに変換
    End Sub

#End Region

End Class
