<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtTextLength As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblClipboard As System.Windows.Forms.Label
    Friend WithEvents chkEvent As System.Windows.Forms.CheckBox
    Friend WithEvents txtSelectionLength As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnClearUndo As System.Windows.Forms.Button
    Friend WithEvents grpMulti As System.Windows.Forms.GroupBox
    Friend WithEvents rbtSingle As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMulti As System.Windows.Forms.RadioButton
    Friend WithEvents chkAutosize As System.Windows.Forms.CheckBox
    Friend WithEvents txtTest As System.Windows.Forms.TextBox
    Friend WithEvents grpScrollBar As System.Windows.Forms.GroupBox
    Friend WithEvents rbtBoth As System.Windows.Forms.RadioButton
    Friend WithEvents rbtVertical As System.Windows.Forms.RadioButton
    Friend WithEvents rbtHorizontal As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNone As System.Windows.Forms.RadioButton
    Friend WithEvents chkAcceptsTab As System.Windows.Forms.CheckBox
    Friend WithEvents chkAcceptsReturn As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadOnly As System.Windows.Forms.CheckBox
    Friend WithEvents grpAlign As System.Windows.Forms.GroupBox
    Friend WithEvents rbtRight As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCenter As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLeft As System.Windows.Forms.RadioButton
    Friend WithEvents chkEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents txtMaxLength As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbIMEMode As System.Windows.Forms.ComboBox
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents lblCopy As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkWordWrap As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblKey As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grpBorderStyle As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblSelectedText As System.Windows.Forms.Label
    Friend WithEvents lblLines As System.Windows.Forms.Label
    Friend WithEvents gpbCasing As System.Windows.Forms.GroupBox
    Friend WithEvents rbtLower As System.Windows.Forms.RadioButton
    Friend WithEvents rbtUpper As System.Windows.Forms.RadioButton
    Friend WithEvents btnLines As System.Windows.Forms.Button
    Friend WithEvents rbtNormal As System.Windows.Forms.RadioButton
    Friend WithEvents chkAcceptButton As System.Windows.Forms.CheckBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnUndo As System.Windows.Forms.Button
    Friend WithEvents chkCanUndo As System.Windows.Forms.CheckBox
    Friend WithEvents chkCanSelect As System.Windows.Forms.CheckBox
    Friend WithEvents chkCanFocus As System.Windows.Forms.CheckBox
    Friend WithEvents rbtStyleNone As System.Windows.Forms.RadioButton
    Friend WithEvents rbtFixed3D As System.Windows.Forms.RadioButton
    Friend WithEvents rbtFixedSingle As System.Windows.Forms.RadioButton
    Friend WithEvents lblMSG As System.Windows.Forms.Label
    Friend WithEvents txtSelectionStart As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnCut As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnPaste As System.Windows.Forms.Button
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnAppend As System.Windows.Forms.Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpMulti = New System.Windows.Forms.GroupBox()
        Me.rbtSingle = New System.Windows.Forms.RadioButton()
        Me.rbtMulti = New System.Windows.Forms.RadioButton()
        Me.chkAutosize = New System.Windows.Forms.CheckBox()
        Me.txtTest = New System.Windows.Forms.TextBox()
        Me.grpScrollBar = New System.Windows.Forms.GroupBox()
        Me.rbtBoth = New System.Windows.Forms.RadioButton()
        Me.rbtVertical = New System.Windows.Forms.RadioButton()
        Me.rbtHorizontal = New System.Windows.Forms.RadioButton()
        Me.rbtNone = New System.Windows.Forms.RadioButton()
        Me.chkAcceptsTab = New System.Windows.Forms.CheckBox()
        Me.chkAcceptsReturn = New System.Windows.Forms.CheckBox()
        Me.chkReadOnly = New System.Windows.Forms.CheckBox()
        Me.grpAlign = New System.Windows.Forms.GroupBox()
        Me.rbtRight = New System.Windows.Forms.RadioButton()
        Me.rbtCenter = New System.Windows.Forms.RadioButton()
        Me.rbtLeft = New System.Windows.Forms.RadioButton()
        Me.chkEnabled = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.txtMaxLength = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbIMEMode = New System.Windows.Forms.ComboBox()
        Me.btnFont = New System.Windows.Forms.Button()
        Me.lblCopy = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkWordWrap = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblKey = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblSelectedText = New System.Windows.Forms.Label()
        Me.gpbCasing = New System.Windows.Forms.GroupBox()
        Me.rbtLower = New System.Windows.Forms.RadioButton()
        Me.rbtUpper = New System.Windows.Forms.RadioButton()
        Me.rbtNormal = New System.Windows.Forms.RadioButton()
        Me.chkAcceptButton = New System.Windows.Forms.CheckBox()
        Me.btnLines = New System.Windows.Forms.Button()
        Me.lblLines = New System.Windows.Forms.Label()
        Me.grpBorderStyle = New System.Windows.Forms.GroupBox()
        Me.rbtFixedSingle = New System.Windows.Forms.RadioButton()
        Me.rbtFixed3D = New System.Windows.Forms.RadioButton()
        Me.rbtStyleNone = New System.Windows.Forms.RadioButton()
        Me.chkCanFocus = New System.Windows.Forms.CheckBox()
        Me.chkCanSelect = New System.Windows.Forms.CheckBox()
        Me.chkCanUndo = New System.Windows.Forms.CheckBox()
        Me.btnUndo = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnClearUndo = New System.Windows.Forms.Button()
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.lblMSG = New System.Windows.Forms.Label()
        Me.txtSelectionStart = New System.Windows.Forms.TextBox()
        Me.txtSelectionLength = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblClipboard = New System.Windows.Forms.Label()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.btnCut = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnPaste = New System.Windows.Forms.Button()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnAppend = New System.Windows.Forms.Button()
        Me.chkEvent = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTextLength = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.grpMulti.SuspendLayout()
        Me.grpScrollBar.SuspendLayout()
        Me.grpAlign.SuspendLayout()
        Me.gpbCasing.SuspendLayout()
        Me.grpBorderStyle.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMulti
        '
        Me.grpMulti.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbtSingle, Me.rbtMulti})
        Me.grpMulti.Location = New System.Drawing.Point(16, 232)
        Me.grpMulti.Name = "grpMulti"
        Me.grpMulti.Size = New System.Drawing.Size(80, 56)
        Me.grpMulti.TabIndex = 7
        Me.grpMulti.TabStop = False
        Me.grpMulti.Text = "ＭｕｌｔｉＬｉｎｅ"
        '
        'rbtSingle
        '
        Me.rbtSingle.Checked = True
        Me.rbtSingle.Location = New System.Drawing.Point(16, 32)
        Me.rbtSingle.Name = "rbtSingle"
        Me.rbtSingle.Size = New System.Drawing.Size(56, 22)
        Me.rbtSingle.TabIndex = 1
        Me.rbtSingle.TabStop = True
        Me.rbtSingle.Text = "Single"
        '
        'rbtMulti
        '
        Me.rbtMulti.Location = New System.Drawing.Point(16, 15)
        Me.rbtMulti.Name = "rbtMulti"
        Me.rbtMulti.Size = New System.Drawing.Size(48, 24)
        Me.rbtMulti.TabIndex = 0
        Me.rbtMulti.Text = "Multi"
        '
        'chkAutosize
        '
        Me.chkAutosize.Checked = True
        Me.chkAutosize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutosize.Location = New System.Drawing.Point(112, 128)
        Me.chkAutosize.Name = "chkAutosize"
        Me.chkAutosize.Size = New System.Drawing.Size(72, 24)
        Me.chkAutosize.TabIndex = 5
        Me.chkAutosize.Text = "AutoSize"
        '
        'txtTest
        '
        Me.txtTest.Location = New System.Drawing.Point(8, 26)
        Me.txtTest.Name = "txtTest"
        Me.txtTest.Size = New System.Drawing.Size(104, 19)
        Me.txtTest.TabIndex = 0
        Me.txtTest.Text = ""
        '
        'grpScrollBar
        '
        Me.grpScrollBar.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbtBoth, Me.rbtVertical, Me.rbtHorizontal, Me.rbtNone})
        Me.grpScrollBar.Location = New System.Drawing.Point(112, 200)
        Me.grpScrollBar.Name = "grpScrollBar"
        Me.grpScrollBar.Size = New System.Drawing.Size(88, 88)
        Me.grpScrollBar.TabIndex = 8
        Me.grpScrollBar.TabStop = False
        Me.grpScrollBar.Text = "ScrollBar"
        '
        'rbtBoth
        '
        Me.rbtBoth.Location = New System.Drawing.Point(8, 64)
        Me.rbtBoth.Name = "rbtBoth"
        Me.rbtBoth.Size = New System.Drawing.Size(64, 16)
        Me.rbtBoth.TabIndex = 3
        Me.rbtBoth.Text = "Both"
        '
        'rbtVertical
        '
        Me.rbtVertical.Location = New System.Drawing.Point(8, 48)
        Me.rbtVertical.Name = "rbtVertical"
        Me.rbtVertical.Size = New System.Drawing.Size(64, 16)
        Me.rbtVertical.TabIndex = 2
        Me.rbtVertical.Text = "Vertical"
        '
        'rbtHorizontal
        '
        Me.rbtHorizontal.Location = New System.Drawing.Point(8, 32)
        Me.rbtHorizontal.Name = "rbtHorizontal"
        Me.rbtHorizontal.Size = New System.Drawing.Size(76, 16)
        Me.rbtHorizontal.TabIndex = 1
        Me.rbtHorizontal.Text = "Horizontal"
        '
        'rbtNone
        '
        Me.rbtNone.Checked = True
        Me.rbtNone.Location = New System.Drawing.Point(8, 16)
        Me.rbtNone.Name = "rbtNone"
        Me.rbtNone.Size = New System.Drawing.Size(64, 16)
        Me.rbtNone.TabIndex = 0
        Me.rbtNone.TabStop = True
        Me.rbtNone.Text = "None"
        '
        'chkAcceptsTab
        '
        Me.chkAcceptsTab.Location = New System.Drawing.Point(224, 216)
        Me.chkAcceptsTab.Name = "chkAcceptsTab"
        Me.chkAcceptsTab.Size = New System.Drawing.Size(96, 24)
        Me.chkAcceptsTab.TabIndex = 9
        Me.chkAcceptsTab.Text = "Accepts Tab"
        '
        'chkAcceptsReturn
        '
        Me.chkAcceptsReturn.Location = New System.Drawing.Point(224, 240)
        Me.chkAcceptsReturn.Name = "chkAcceptsReturn"
        Me.chkAcceptsReturn.Size = New System.Drawing.Size(112, 24)
        Me.chkAcceptsReturn.TabIndex = 10
        Me.chkAcceptsReturn.Text = "Accepts Return"
        '
        'chkReadOnly
        '
        Me.chkReadOnly.Location = New System.Drawing.Point(16, 104)
        Me.chkReadOnly.Name = "chkReadOnly"
        Me.chkReadOnly.Size = New System.Drawing.Size(80, 24)
        Me.chkReadOnly.TabIndex = 1
        Me.chkReadOnly.Text = "Read Only"
        '
        'grpAlign
        '
        Me.grpAlign.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbtRight, Me.rbtCenter, Me.rbtLeft})
        Me.grpAlign.Location = New System.Drawing.Point(296, 120)
        Me.grpAlign.Name = "grpAlign"
        Me.grpAlign.Size = New System.Drawing.Size(72, 66)
        Me.grpAlign.TabIndex = 6
        Me.grpAlign.TabStop = False
        Me.grpAlign.Text = "Alignment"
        '
        'rbtRight
        '
        Me.rbtRight.Location = New System.Drawing.Point(8, 48)
        Me.rbtRight.Name = "rbtRight"
        Me.rbtRight.Size = New System.Drawing.Size(56, 16)
        Me.rbtRight.TabIndex = 2
        Me.rbtRight.Text = "Right"
        '
        'rbtCenter
        '
        Me.rbtCenter.Location = New System.Drawing.Point(8, 32)
        Me.rbtCenter.Name = "rbtCenter"
        Me.rbtCenter.Size = New System.Drawing.Size(56, 16)
        Me.rbtCenter.TabIndex = 1
        Me.rbtCenter.Text = "Center"
        '
        'rbtLeft
        '
        Me.rbtLeft.Checked = True
        Me.rbtLeft.Location = New System.Drawing.Point(8, 16)
        Me.rbtLeft.Name = "rbtLeft"
        Me.rbtLeft.Size = New System.Drawing.Size(56, 16)
        Me.rbtLeft.TabIndex = 0
        Me.rbtLeft.TabStop = True
        Me.rbtLeft.Text = "Left"
        '
        'chkEnabled
        '
        Me.chkEnabled.Checked = True
        Me.chkEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnabled.Location = New System.Drawing.Point(16, 128)
        Me.chkEnabled.Name = "chkEnabled"
        Me.chkEnabled.Size = New System.Drawing.Size(72, 24)
        Me.chkEnabled.TabIndex = 2
        Me.chkEnabled.Text = "Enabled"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(112, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "パスワード"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(168, 109)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(24, 19)
        Me.txtPassword.TabIndex = 4
        Me.txtPassword.Text = ""
        '
        'btnQuit
        '
        Me.btnQuit.Location = New System.Drawing.Point(296, 304)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(48, 28)
        Me.btnQuit.TabIndex = 3
        Me.btnQuit.Text = "Quit"
        '
        'txtMaxLength
        '
        Me.txtMaxLength.Location = New System.Drawing.Point(80, 208)
        Me.txtMaxLength.Name = "txtMaxLength"
        Me.txtMaxLength.Size = New System.Drawing.Size(24, 19)
        Me.txtMaxLength.TabIndex = 1
        Me.txtMaxLength.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "MaxLength"
        '
        'cmbIMEMode
        '
        Me.cmbIMEMode.Location = New System.Drawing.Point(224, 192)
        Me.cmbIMEMode.Name = "cmbIMEMode"
        Me.cmbIMEMode.Size = New System.Drawing.Size(121, 20)
        Me.cmbIMEMode.TabIndex = 11
        Me.cmbIMEMode.Text = "IMEMode"
        '
        'btnFont
        '
        Me.btnFont.Location = New System.Drawing.Point(16, 304)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(48, 28)
        Me.btnFont.TabIndex = 13
        Me.btnFont.Text = "Font"
        '
        'lblCopy
        '
        Me.lblCopy.BackColor = System.Drawing.Color.White
        Me.lblCopy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCopy.Location = New System.Drawing.Point(160, 56)
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Size = New System.Drawing.Size(100, 16)
        Me.lblCopy.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(120, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 12)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Copy"
        '
        'chkWordWrap
        '
        Me.chkWordWrap.Checked = True
        Me.chkWordWrap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWordWrap.Location = New System.Drawing.Point(112, 176)
        Me.chkWordWrap.Name = "chkWordWrap"
        Me.chkWordWrap.Size = New System.Drawing.Size(80, 24)
        Me.chkWordWrap.TabIndex = 20
        Me.chkWordWrap.Text = "Wordwrap"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(120, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 12)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Key"
        '
        'lblKey
        '
        Me.lblKey.BackColor = System.Drawing.Color.White
        Me.lblKey.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKey.Location = New System.Drawing.Point(160, 80)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.Size = New System.Drawing.Size(100, 16)
        Me.lblKey.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(272, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 12)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "SelectionStart"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(272, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 12)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "SelectionLength"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(272, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 12)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "SelectedText"
        '
        'lblSelectedText
        '
        Me.lblSelectedText.BackColor = System.Drawing.Color.White
        Me.lblSelectedText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSelectedText.Location = New System.Drawing.Point(360, 64)
        Me.lblSelectedText.Name = "lblSelectedText"
        Me.lblSelectedText.Size = New System.Drawing.Size(80, 16)
        Me.lblSelectedText.TabIndex = 30
        '
        'gpbCasing
        '
        Me.gpbCasing.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbtLower, Me.rbtUpper, Me.rbtNormal})
        Me.gpbCasing.Location = New System.Drawing.Point(376, 120)
        Me.gpbCasing.Name = "gpbCasing"
        Me.gpbCasing.Size = New System.Drawing.Size(72, 66)
        Me.gpbCasing.TabIndex = 33
        Me.gpbCasing.TabStop = False
        Me.gpbCasing.Text = "Case"
        '
        'rbtLower
        '
        Me.rbtLower.Location = New System.Drawing.Point(8, 48)
        Me.rbtLower.Name = "rbtLower"
        Me.rbtLower.Size = New System.Drawing.Size(56, 16)
        Me.rbtLower.TabIndex = 2
        Me.rbtLower.Text = "Lower"
        '
        'rbtUpper
        '
        Me.rbtUpper.Location = New System.Drawing.Point(8, 32)
        Me.rbtUpper.Name = "rbtUpper"
        Me.rbtUpper.Size = New System.Drawing.Size(56, 16)
        Me.rbtUpper.TabIndex = 1
        Me.rbtUpper.Text = "Upper"
        '
        'rbtNormal
        '
        Me.rbtNormal.Checked = True
        Me.rbtNormal.Location = New System.Drawing.Point(8, 16)
        Me.rbtNormal.Name = "rbtNormal"
        Me.rbtNormal.Size = New System.Drawing.Size(60, 16)
        Me.rbtNormal.TabIndex = 0
        Me.rbtNormal.TabStop = True
        Me.rbtNormal.Text = "Normal"
        '
        'chkAcceptButton
        '
        Me.chkAcceptButton.Location = New System.Drawing.Point(224, 264)
        Me.chkAcceptButton.Name = "chkAcceptButton"
        Me.chkAcceptButton.Size = New System.Drawing.Size(112, 24)
        Me.chkAcceptButton.TabIndex = 34
        Me.chkAcceptButton.Text = "AcceptButton"
        '
        'btnLines
        '
        Me.btnLines.Location = New System.Drawing.Point(360, 200)
        Me.btnLines.Name = "btnLines"
        Me.btnLines.Size = New System.Drawing.Size(48, 24)
        Me.btnLines.TabIndex = 35
        Me.btnLines.Text = "Lines"
        '
        'lblLines
        '
        Me.lblLines.BackColor = System.Drawing.Color.White
        Me.lblLines.Location = New System.Drawing.Point(360, 232)
        Me.lblLines.Name = "lblLines"
        Me.lblLines.Size = New System.Drawing.Size(100, 88)
        Me.lblLines.TabIndex = 36
        '
        'grpBorderStyle
        '
        Me.grpBorderStyle.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbtFixedSingle, Me.rbtFixed3D, Me.rbtStyleNone})
        Me.grpBorderStyle.Location = New System.Drawing.Point(216, 120)
        Me.grpBorderStyle.Name = "grpBorderStyle"
        Me.grpBorderStyle.Size = New System.Drawing.Size(72, 66)
        Me.grpBorderStyle.TabIndex = 37
        Me.grpBorderStyle.TabStop = False
        Me.grpBorderStyle.Text = "Style"
        '
        'rbtFixedSingle
        '
        Me.rbtFixedSingle.Location = New System.Drawing.Point(8, 48)
        Me.rbtFixedSingle.Name = "rbtFixedSingle"
        Me.rbtFixedSingle.Size = New System.Drawing.Size(56, 16)
        Me.rbtFixedSingle.TabIndex = 2
        Me.rbtFixedSingle.Text = "Single"
        '
        'rbtFixed3D
        '
        Me.rbtFixed3D.Location = New System.Drawing.Point(8, 32)
        Me.rbtFixed3D.Name = "rbtFixed3D"
        Me.rbtFixed3D.Size = New System.Drawing.Size(56, 16)
        Me.rbtFixed3D.TabIndex = 1
        Me.rbtFixed3D.Text = "3D"
        '
        'rbtStyleNone
        '
        Me.rbtStyleNone.Checked = True
        Me.rbtStyleNone.Location = New System.Drawing.Point(8, 16)
        Me.rbtStyleNone.Name = "rbtStyleNone"
        Me.rbtStyleNone.Size = New System.Drawing.Size(60, 16)
        Me.rbtStyleNone.TabIndex = 0
        Me.rbtStyleNone.TabStop = True
        Me.rbtStyleNone.Text = "None"
        '
        'chkCanFocus
        '
        Me.chkCanFocus.Checked = True
        Me.chkCanFocus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCanFocus.Location = New System.Drawing.Point(16, 152)
        Me.chkCanFocus.Name = "chkCanFocus"
        Me.chkCanFocus.Size = New System.Drawing.Size(80, 24)
        Me.chkCanFocus.TabIndex = 38
        Me.chkCanFocus.Text = "CanFocus"
        '
        'chkCanSelect
        '
        Me.chkCanSelect.Checked = True
        Me.chkCanSelect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCanSelect.Location = New System.Drawing.Point(16, 176)
        Me.chkCanSelect.Name = "chkCanSelect"
        Me.chkCanSelect.Size = New System.Drawing.Size(80, 24)
        Me.chkCanSelect.TabIndex = 39
        Me.chkCanSelect.Text = "CanSelect"
        '
        'chkCanUndo
        '
        Me.chkCanUndo.Checked = True
        Me.chkCanUndo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCanUndo.Location = New System.Drawing.Point(112, 152)
        Me.chkCanUndo.Name = "chkCanUndo"
        Me.chkCanUndo.Size = New System.Drawing.Size(80, 24)
        Me.chkCanUndo.TabIndex = 40
        Me.chkCanUndo.Text = "CanUndo"
        '
        'btnUndo
        '
        Me.btnUndo.Location = New System.Drawing.Point(72, 304)
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(48, 28)
        Me.btnUndo.TabIndex = 42
        Me.btnUndo.Text = "Undo"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(184, 304)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(48, 28)
        Me.btnClear.TabIndex = 41
        Me.btnClear.Text = "Clear"
        '
        'btnClearUndo
        '
        Me.btnClearUndo.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClearUndo.Location = New System.Drawing.Point(128, 304)
        Me.btnClearUndo.Name = "btnClearUndo"
        Me.btnClearUndo.Size = New System.Drawing.Size(48, 28)
        Me.btnClearUndo.TabIndex = 43
        Me.btnClearUndo.Text = "Clear Undo"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSelectAll.Location = New System.Drawing.Point(240, 304)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(48, 28)
        Me.btnSelectAll.TabIndex = 44
        Me.btnSelectAll.Text = "Select All"
        '
        'lblMSG
        '
        Me.lblMSG.BackColor = System.Drawing.Color.White
        Me.lblMSG.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMSG.ForeColor = System.Drawing.Color.Navy
        Me.lblMSG.Location = New System.Drawing.Point(160, 16)
        Me.lblMSG.Name = "lblMSG"
        Me.lblMSG.Size = New System.Drawing.Size(96, 25)
        Me.lblMSG.TabIndex = 45
        '
        'txtSelectionStart
        '
        Me.txtSelectionStart.Location = New System.Drawing.Point(360, 8)
        Me.txtSelectionStart.Name = "txtSelectionStart"
        Me.txtSelectionStart.Size = New System.Drawing.Size(24, 19)
        Me.txtSelectionStart.TabIndex = 48
        Me.txtSelectionStart.Text = ""
        Me.txtSelectionStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSelectionLength
        '
        Me.txtSelectionLength.Location = New System.Drawing.Point(360, 32)
        Me.txtSelectionLength.Name = "txtSelectionLength"
        Me.txtSelectionLength.Size = New System.Drawing.Size(24, 19)
        Me.txtSelectionLength.TabIndex = 49
        Me.txtSelectionLength.Text = ""
        Me.txtSelectionLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(272, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 12)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "ClipBoard"
        '
        'lblClipboard
        '
        Me.lblClipboard.BackColor = System.Drawing.Color.White
        Me.lblClipboard.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClipboard.Location = New System.Drawing.Point(360, 88)
        Me.lblClipboard.Name = "lblClipboard"
        Me.lblClipboard.Size = New System.Drawing.Size(80, 16)
        Me.lblClipboard.TabIndex = 50
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(480, 16)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(48, 24)
        Me.btnCopy.TabIndex = 52
        Me.btnCopy.Text = "Copy"
        '
        'btnCut
        '
        Me.btnCut.Location = New System.Drawing.Point(480, 48)
        Me.btnCut.Name = "btnCut"
        Me.btnCut.Size = New System.Drawing.Size(48, 24)
        Me.btnCut.TabIndex = 53
        Me.btnCut.Text = "Cut"
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(400, 16)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(48, 24)
        Me.btnSelect.TabIndex = 54
        Me.btnSelect.Text = "Select"
        '
        'btnPaste
        '
        Me.btnPaste.Location = New System.Drawing.Point(480, 80)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(48, 24)
        Me.btnPaste.TabIndex = 55
        Me.btnPaste.Text = "Paste"
        '
        'txtText
        '
        Me.txtText.Location = New System.Drawing.Point(448, 200)
        Me.txtText.Name = "txtText"
        Me.txtText.TabIndex = 56
        Me.txtText.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(456, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 12)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "Text To Append"
        '
        'btnAppend
        '
        Me.btnAppend.Location = New System.Drawing.Point(488, 232)
        Me.btnAppend.Name = "btnAppend"
        Me.btnAppend.Size = New System.Drawing.Size(56, 24)
        Me.btnAppend.TabIndex = 58
        Me.btnAppend.Text = "Append"
        '
        'chkEvent
        '
        Me.chkEvent.Location = New System.Drawing.Point(472, 304)
        Me.chkEvent.Name = "chkEvent"
        Me.chkEvent.Size = New System.Drawing.Size(80, 24)
        Me.chkEvent.TabIndex = 59
        Me.chkEvent.Text = "Event"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 12)
        Me.Label8.TabIndex = 60
        Me.Label8.Text = "実験用テキストボックス"
        '
        'txtTextLength
        '
        Me.txtTextLength.Location = New System.Drawing.Point(80, 86)
        Me.txtTextLength.Name = "txtTextLength"
        Me.txtTextLength.Size = New System.Drawing.Size(22, 19)
        Me.txtTextLength.TabIndex = 62
        Me.txtTextLength.Text = ""
        Me.txtTextLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 12)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "TextLength"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(558, 341)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtTextLength, Me.Label11, Me.Label8, Me.chkEvent, Me.btnAppend, Me.Label10, Me.txtText, Me.btnPaste, Me.btnSelect, Me.btnCut, Me.btnCopy, Me.Label6, Me.lblClipboard, Me.txtSelectionLength, Me.txtSelectionStart, Me.lblMSG, Me.btnSelectAll, Me.btnClearUndo, Me.btnUndo, Me.btnClear, Me.chkCanUndo, Me.chkCanSelect, Me.chkCanFocus, Me.grpBorderStyle, Me.lblLines, Me.btnLines, Me.chkAcceptButton, Me.gpbCasing, Me.Label9, Me.lblSelectedText, Me.Label7, Me.Label5, Me.Label4, Me.lblKey, Me.chkWordWrap, Me.Label3, Me.lblCopy, Me.btnFont, Me.cmbIMEMode, Me.txtMaxLength, Me.Label2, Me.btnQuit, Me.txtPassword, Me.Label1, Me.chkEnabled, Me.grpAlign, Me.chkReadOnly, Me.chkAcceptsReturn, Me.chkAcceptsTab, Me.grpScrollBar, Me.txtTest, Me.chkAutosize, Me.grpMulti})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Test TextBox"
        Me.grpMulti.ResumeLayout(False)
        Me.grpScrollBar.ResumeLayout(False)
        Me.grpAlign.ResumeLayout(False)
        Me.gpbCasing.ResumeLayout(False)
        Me.grpBorderStyle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
