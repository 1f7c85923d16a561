''' <summary>
''' Each test opens frmMain as Main does and works its controls the way a user's input does.
''' </summary>
Public Class frmMainTests
    Implements IDisposable

    Private Const mcintWM_KEYDOWN As Integer = &H100
    Private Const mcintWM_KEYUP As Integer = &H101
    Private Const mcintWM_CHAR As Integer = &H102
    Private Const mcintWM_LBUTTONUP As Integer = &H202
    Private Const mcstrMSGStart As String = "テキストボックスの実験"
    Private Const mcstrMSGInput As String = "テキストを入力してください"

    ''' <summary>
    ''' Field initializers run in declaration order, so the form must be declared before mtxtTest,
    ''' whose initializer searches it through Find.
    ''' </summary>
    Private ReadOnly mfrmMain As New frmMain
    Private ReadOnly mtxtTest As TextBox = Find(Of TextBox)("txtTest")

    ''' <summary>
    ''' xUnit creates a new instance of the class for each test and disposes it afterwards, so each
    ''' test starts with a fresh form, and the form is disposed here.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mfrmMain.Dispose()
    End Sub

    Private Function Find(Of T As Control)(ByVal strName As String, Optional ByVal frmIn As Form = Nothing) As T
        ' The search goes through nested containers too, and defaults to the test's own form when
        ' frmIn is Nothing. A missing name fails on the index (0), and a control of another type
        ' fails the cast, so a renamed control breaks the test at once.
        Return CType(If(frmIn, mfrmMain).Controls.Find(strName, True)(0), T)
    End Function

    Private Sub Shown()
        ' Load runs during Show. Pump then lets the messages queued by showing the form, such as
        ' focus and paint, reach their handlers before the test asserts anything.
        mfrmMain.Show()
        Pump()
    End Sub

    Private Shared Sub Pump()
        ' Ten rounds of DoEvents with a 20 ms sleep take about 200 ms. That is long enough for the
        ' 100 ms timer in Dialogs to tick at least once, and for focus and mouse messages to be
        ' handled.
        For intLoopC As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    Private Sub Click(ByVal strName As String)
        Find(Of Button)(strName).PerformClick()
    End Sub

    Private Sub Check(ByVal strName As String, ByVal blnValue As Boolean)
        ' The value is held as Object so that Checked binds late and works for both CheckBox and
        ' RadioButton. This needs Option Strict Off. Setting Checked raises the form's
        ' CheckedChanged handlers before this returns.
        Dim objBox As Object = Find(Of Control)(strName)
        objBox.Checked = blnValue
    End Sub

    Private Function TextOf(ByVal strName As String) As String
        Return Find(Of Control)(strName).Text
    End Function

    ''' <summary>Hands a window message to the test box as the message loop does.</summary>
    Private Sub Send(ByVal intMsg As Integer, ByVal intWParam As Integer)
        ' The message goes straight into the control's window procedure, not through the queue, so
        ' the form's key, char and mouse handlers have run by the time Send returns.
        Dim msg As Message = Message.Create(mtxtTest.Handle, intMsg, New IntPtr(intWParam), IntPtr.Zero)
        mtxtTest.WindowTarget.OnMessage(msg)
    End Sub

    Private Sub Type(ByVal strKeys As String)
        For Each chrKey As Char In strKeys
            ' AscW gives the UTF-16 code as wParam, so "abc" is sent as three WM_CHAR messages,
            ' 97, 98 and 99, each going through the box's normal text entry.
            Send(mcintWM_CHAR, AscW(chrKey))
        Next
    End Sub

    ''' <summary>
    ''' Runs prcAct while a timer hands every other window that opens to prcAnswer, which closes it.
    ''' Returns how many such windows opened.
    ''' </summary>
    Private Function Dialogs(ByVal prcAct As Action, ByVal prcAnswer As Action(Of Form)) As Integer
        Dim intCount As Integer = 0
        Using tmrClose As New Timer With {.Interval = 100}
            AddHandler tmrClose.Tick,
                Sub()
                    ' The open forms are copied to an array first, because closing a form while
                    ' the live collection is being enumerated changes it. The timer ticks on the
                    ' UI thread, so it also fires inside a modal loop started by prcAct.
                    For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).ToArray
                        If frmOpen IsNot mfrmMain Then
                            intCount += 1
                            prcAnswer(frmOpen)
                        End If
                    Next
                End Sub
            tmrClose.Start()
            prcAct()
            ' Pump keeps the timer ticking after prcAct returns, which covers windows opened
            ' without a modal loop.
            Pump()
        End Using
        Return intCount
    End Function

    <Fact>
    Public Sub StartShowsTheWindowTheStartMessageAndTheImeModes()
        Dim strMSG As String = Nothing
        ' The form's own handlers are wired when it is constructed, so this one runs after them
        ' and records the label as Load left it, before focus or other events change it.
        AddHandler mfrmMain.Load, Sub() strMSG = TextOf("lblMSG")
        Shown()

        Assert.Equal("Test TextBox", mfrmMain.Text)
        Assert.Equal(mcstrMSGStart, strMSG)
        ' The combo items must equal the ImeMode names in enum order. Cast(Of String) fails if any
        ' item is not a string.
        Assert.Equal([Enum].GetNames(GetType(ImeMode)), Find(Of ComboBox)("cmbIMEMode").Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub TypingMirrorsTextAndLength()
        Shown()
        Type("abc")
        Assert.Equal("abc", TextOf("lblCopy"))
        ' The length box shows the count as text: three typed characters give "3".
        Assert.Equal("3", TextOf("txtTextLength"))

        Click("btnClear")
        Assert.Equal("", TextOf("lblCopy"))
        Assert.Equal("0", TextOf("txtTextLength"))
    End Sub

    <Fact>
    Public Sub KeyDownShowsTheKeyCode()
        Shown()
        ' Keys.A goes in as the virtual key code, and the label is expected to show the key's
        ' name, "A".
        Send(mcintWM_KEYDOWN, Keys.A)
        Assert.Equal("A", TextOf("lblKey"))
    End Sub

    <Fact>
    Public Sub KeyUpAndMouseUpShowTheSelection()
        Shown()
        mtxtTest.Text = "hello"
        ' On "hello", start 1 and length 2 select "el". The key-up message makes the form copy
        ' those three values into its boxes.
        mtxtTest.Select(1, 2)
        Send(mcintWM_KEYUP, Keys.Right)
        Assert.Equal({"1", "2", "el"}, {TextOf("txtSelectionStart"), TextOf("txtSelectionLength"), TextOf("lblSelectedText")})

        mtxtTest.Select(2, 3)
        ' A left-button-up with no flags and a point of (0, 0) is enough to trigger the mouse-up
        ' handler.
        Send(mcintWM_LBUTTONUP, 0)
        Assert.Equal({"2", "3", "llo"}, {TextOf("txtSelectionStart"), TextOf("txtSelectionLength"), TextOf("lblSelectedText")})
    End Sub

    <Fact>
    Public Sub FocusAndMouseSwitchThePrompt()
        Shown()
        Find(Of TextBox)("txtText").Focus()
        Pump()
        Assert.Equal(mcstrMSGStart, TextOf("lblMSG"))
        mtxtTest.Focus()
        Pump()
        Assert.Equal(mcstrMSGInput, TextOf("lblMSG"))

        Find(Of TextBox)("txtText").Focus()
        ' This moves the real cursor onto the box, at (5, 5) in the box's client coordinates. The
        ' focus stays on txtText, so only the mouse can bring up the input prompt.
        Cursor.Position = mtxtTest.PointToScreen(New Point(5, 5))
        Pump()
        Assert.Equal(mcstrMSGInput, TextOf("lblMSG"))
        ' Screen point (1, 1) is taken to lie outside the box, so leaving it there brings the
        ' start prompt back.
        Cursor.Position = New Point(1, 1)
        Pump()
        Assert.Equal(mcstrMSGStart, TextOf("lblMSG"))
    End Sub

    <Fact>
    Public Sub EventCheckboxShowsTheFocusEventBoxes()
        Shown()
        Dim ctlOther As TextBox = Find(Of TextBox)("txtText")
        ctlOther.Focus()
        Check("chkEvent", True)
        Assert.Equal(Color.Red, Find(Of CheckBox)("chkEvent").ForeColor)
        ' While chkEvent is checked, moving focus into the box opens exactly one window.
        Assert.Equal(1, Dialogs(Sub() mtxtTest.Focus(), Sub(frm) frm.Close()))
        ' Leave, Validating and LostFocus.
        Assert.Equal(3, Dialogs(Sub() ctlOther.Focus(), Sub(frm) frm.Close()))

        Check("chkEvent", False)
        Assert.Equal(Color.Black, Find(Of CheckBox)("chkEvent").ForeColor)
        ' Pump between the two focus moves lets the focus-in be handled, so this proves that
        ' neither entering nor leaving the box opens a window once the box is unchecked.
        Assert.Equal(0, Dialogs(Sub()
                                    mtxtTest.Focus()
                                    Pump()
                                    ctlOther.Focus()
                                End Sub, Sub(frm) frm.Close()))
    End Sub

    <Fact>
    Public Sub PasswordSetsAndClearsTheMask()
        Shown()
        ' Only the first character, "*", becomes the mask; the "#" is ignored.
        Find(Of TextBox)("txtPassword").Text = "*#"
        Assert.Equal("*"c, mtxtTest.PasswordChar)
        Find(Of TextBox)("txtPassword").Text = ""
        ' An empty password box sets the mask to character 0, which shows the text unmasked.
        Assert.Equal(ChrW(0), mtxtTest.PasswordChar)
    End Sub

    <Fact>
    Public Sub MaxLengthSetsTheLimitAndKeepsItForBadText()
        Shown()
        Find(Of TextBox)("txtMaxLength").Text = "5"
        Assert.Equal(5, mtxtTest.MaxLength)
        ' Neither non-numeric nor negative text changes the limit, so it stays at the last valid
        ' value, 5.
        Find(Of TextBox)("txtMaxLength").Text = "x"
        Assert.Equal(5, mtxtTest.MaxLength)
        Find(Of TextBox)("txtMaxLength").Text = "-1"
        Assert.Equal(5, mtxtTest.MaxLength)
    End Sub

    <Fact>
    Public Sub FontOkAppliesTheChosenFontAndCancelKeepsIt()
        Shown()
        Dim fntBefore As Font = mtxtTest.Font
        ' The font dialog's buttons are found by their text. Assert.Same then proves that Cancel
        ' leaves the same Font object in place, not just an equal one.
        Dialogs(Sub() Click("btnFont"), Sub(frm) frm.Controls.OfType(Of Button).First(Function(btn) btn.Text = "Cancel").PerformClick())
        Assert.Same(fntBefore, mtxtTest.Font)

        Dialogs(Sub() Click("btnFont"),
                Sub(frm)
                    ' The size list is taken to be the ListBox that holds "12". Selecting it and
                    ' pressing OK should give the box a 12-point font.
                    frm.Controls.OfType(Of ListBox).First(Function(lst) lst.Items.Contains("12")).SelectedItem = "12"
                    frm.Controls.OfType(Of Button).First(Function(btn) btn.Text = "OK").PerformClick()
                End Sub)
        Assert.Equal(12, mtxtTest.Font.Size)
    End Sub

    <Fact>
    Public Sub LinesListsEachLineAndEmptyTextLeavesItBlank()
        Shown()
        Check("rbtMulti", True)
        mtxtTest.Text = "ab" & vbCrLf & "cd"
        Click("btnLines")
        ' Each line is followed by vbCrLf, including the last one, so "ab" and "cd" give "ab" &
        ' vbCrLf & "cd" & vbCrLf.
        Assert.Equal("ab" & vbCrLf & "cd" & vbCrLf, TextOf("lblLines"))

        mtxtTest.Text = ""
        ' Empty text has no lines, so the label is cleared rather than left holding the previous
        ' list.
        Click("btnLines")
        Assert.Equal("", TextOf("lblLines"))
    End Sub

    <Fact>
    Public Sub UndoClearAndClearUndo()
        Shown()
        Type("hi")
        Click("btnUndo")
        ' Undo after typing "hi" removes the whole typed text.
        Assert.Equal("", mtxtTest.Text)

        Type("hi")
        Click("btnClearUndo")
        ' After ClearUndo there is nothing left to undo, even though "hi" was just typed.
        Assert.False(mtxtTest.CanUndo)
        Click("btnClear")
        Assert.Equal("", mtxtTest.Text)
    End Sub

    <Fact>
    Public Sub SelectAllFocusesAndSelectsTheText()
        Shown()
        mtxtTest.Text = "hello"
        ' Focus is moved away first so that the assertion proves btnSelectAll returns focus to the
        ' box.
        Find(Of TextBox)("txtText").Focus()
        Click("btnSelectAll")
        Assert.True(mtxtTest.Focused)
        Assert.Equal("hello", mtxtTest.SelectedText)
    End Sub

    <Fact>
    Public Sub CopyAndCutPutTheSelectionOnTheClipboard()
        Shown()
        mtxtTest.Text = "hello"
        mtxtTest.Select(0, 2)
        Click("btnCopy")
        ' The clipboard is shared with the whole desktop, so these checks depend on nothing else
        ' changing it during the test.
        Assert.Equal("he", Clipboard.GetText())
        Assert.Equal("he", TextOf("lblClipboard"))

        mtxtTest.Select(2, 3)
        Click("btnCut")
        Assert.Equal("llo", Clipboard.GetText())
        Assert.Equal("llo", TextOf("lblClipboard"))
        Assert.Equal("he", mtxtTest.Text)
    End Sub

    <Fact>
    Public Sub CopyAndCutWithNoSelectionChangeNothing()
        Shown()
        ' Seeding the clipboard with "kept" shows whether Copy or Cut wrote to it, even when they
        ' would write an empty string.
        Clipboard.SetText("kept")
        mtxtTest.Text = "hello"
        ' Start 1 with length 0 is an empty selection: the caret sits inside "hello" with nothing
        ' selected.
        mtxtTest.Select(1, 0)
        Click("btnCopy")
        Click("btnCut")
        Assert.Equal("kept", Clipboard.GetText())
        Assert.Equal("", TextOf("lblClipboard"))
        Assert.Equal("hello", mtxtTest.Text)
    End Sub

    <Fact>
    Public Sub PastePutsTheClipboardTextInTheBox()
        Shown()
        Clipboard.SetText("pasted")
        Click("btnPaste")
        Assert.Equal("pasted", mtxtTest.Text)
        ' Pasting goes through the same text-changed path as typing, so the length box shows 6 for
        ' "pasted".
        Assert.Equal("6", TextOf("txtTextLength"))
    End Sub

    <Fact>
    Public Sub AppendAddsTheTextToAppend()
        Shown()
        mtxtTest.Text = "ab"
        Find(Of TextBox)("txtText").Text = "cd"
        Click("btnAppend")
        Assert.Equal("abcd", mtxtTest.Text)
    End Sub

    <Fact>
    Public Sub SelectSelectsFromTheBoxes()
        Shown()
        mtxtTest.Text = "hello"
        Find(Of TextBox)("txtSelectionStart").Text = "1"
        Find(Of TextBox)("txtSelectionLength").Text = "3"
        Click("btnSelect")
        Assert.Equal("ell", mtxtTest.SelectedText)
        Assert.Equal("ell", TextOf("lblSelectedText"))
    End Sub

    <Fact>
    Public Sub SelectIgnoresBadText()
        Shown()
        mtxtTest.Text = "hello"
        mtxtTest.Select(0, 1)
        ' The length is set first and stays valid. Only the start is bad: first non-numeric, then
        ' negative. Both clicks must leave the earlier selection, (0, 1), which is "h".
        Find(Of TextBox)("txtSelectionLength").Text = "2"
        Find(Of TextBox)("txtSelectionStart").Text = "x"
        Click("btnSelect")
        Find(Of TextBox)("txtSelectionStart").Text = "-1"
        Click("btnSelect")
        Assert.Equal("h", mtxtTest.SelectedText)
    End Sub

    <Fact>
    Public Sub CheckboxesSetTheirProperties()
        Shown()
        ' The multiline mode is chosen first because chkWordWrap is shown only in that mode.
        Check("rbtMulti", True)
        Dim colBoxes As New Dictionary(Of String, Func(Of Boolean)) From {
            {"chkReadOnly", Function() mtxtTest.ReadOnly},
            {"chkEnabled", Function() mtxtTest.Enabled},
            {"chkAutosize", Function() mtxtTest.AutoSize},
            {"chkAcceptsTab", Function() mtxtTest.AcceptsTab},
            {"chkAcceptsReturn", Function() mtxtTest.AcceptsReturn},
            {"chkWordWrap", Function() mtxtTest.WordWrap}}
        ' True, then False, then True makes each property change away from its starting state and
        ' back again, whatever that state was, and each assertion names the box that failed.
        For Each blnValue As Boolean In {True, False, True}
            For Each kvpBox In colBoxes
                Check(kvpBox.Key, blnValue)
                Assert.True(blnValue = kvpBox.Value.Invoke(), kvpBox.Key)
            Next
        Next
    End Sub

    <Fact>
    Public Sub AcceptButtonMakesEnterClickQuit()
        Shown()
        ' PreProcessMessage runs the form's dialog-key handling for Enter. This is the path by
        ' which Enter clicks the AcceptButton.
        Dim msgEnter As Message = Message.Create(mtxtTest.Handle, mcintWM_KEYDOWN, New IntPtr(Keys.Return), IntPtr.Zero)
        mtxtTest.Focus()
        ' Turning the box on and then off proves that unchecking clears AcceptButton, not merely
        ' that it was never set.
        Check("chkAcceptButton", True)
        Check("chkAcceptButton", False)
        Assert.Null(mfrmMain.AcceptButton)
        Assert.Equal(Color.Black, Find(Of CheckBox)("chkAcceptButton").ForeColor)
        mtxtTest.PreProcessMessage(msgEnter)
        Assert.False(mfrmMain.IsDisposed)

        Check("chkAcceptButton", True)
        Assert.Equal(Color.Red, Find(Of CheckBox)("chkAcceptButton").ForeColor)
        mtxtTest.PreProcessMessage(msgEnter)
        ' The form was shown without a modal loop, so closing it through the accept button
        ' disposes it.
        Assert.True(mfrmMain.IsDisposed)
    End Sub

    <Fact>
    Public Sub MultiLineSwitchesTheBoxAndWordwrap()
        Shown()
        Check("rbtMulti", True)
        Assert.True(mtxtTest.Multiline)
        ' In multiline mode the form is expected to give the box a height of 60.
        Assert.Equal(60, mtxtTest.Height)
        Assert.True(Find(Of CheckBox)("chkWordWrap").Visible)

        Check("rbtSingle", True)
        Assert.False(mtxtTest.Multiline)
        Assert.False(Find(Of CheckBox)("chkWordWrap").Visible)
    End Sub

    ''' <summary>Checks each radio button in turn and the value that it sets.</summary>
    Private Sub AssertRadios(ByVal funRead As Func(Of Object), ByVal ParamArray objPairs() As Object)
        ' The arguments come in pairs: a radio name at an even index, then its expected value.
        ' With eight arguments, the loop index is 0, 2, 4 and 6. Both values compare as boxed
        ' enums, so the type and the number must both match.
        For intLoopC As Integer = 0 To objPairs.GetUpperBound(0) Step 2
            Check(objPairs(intLoopC), True)
            Assert.Equal(objPairs(intLoopC + 1), funRead())
        Next
    End Sub

    <Fact>
    Public Sub ScrollBarRadiosSetScrollBars()
        Shown()
        Check("rbtMulti", True)
        AssertRadios(Function() mtxtTest.ScrollBars, "rbtHorizontal", ScrollBars.Horizontal, "rbtVertical", ScrollBars.Vertical,
                     "rbtBoth", ScrollBars.Both, "rbtNone", ScrollBars.None)
    End Sub

    <Fact>
    Public Sub AlignmentRadiosSetTextAlign()
        Shown()
        AssertRadios(Function() mtxtTest.TextAlign, "rbtCenter", HorizontalAlignment.Center, "rbtRight", HorizontalAlignment.Right,
                     "rbtLeft", HorizontalAlignment.Left)
    End Sub

    <Fact>
    Public Sub CaseRadiosSetCharacterCasing()
        Shown()
        AssertRadios(Function() mtxtTest.CharacterCasing, "rbtUpper", CharacterCasing.Upper, "rbtLower", CharacterCasing.Lower,
                     "rbtNormal", CharacterCasing.Normal)
    End Sub

    <Fact>
    Public Sub StyleRadiosSetBorderStyle()
        Shown()
        AssertRadios(Function() mtxtTest.BorderStyle, "rbtFixed3D", BorderStyle.Fixed3D, "rbtFixedSingle", BorderStyle.FixedSingle,
                     "rbtStyleNone", BorderStyle.None)
    End Sub

    <Fact>
    Public Sub ImeModeListSetsTheNamedMode()
        Shown()
        Dim cmbIMEMode As ComboBox = Find(Of ComboBox)("cmbIMEMode")
        ' IndexOf gives -1 for a missing name, which would clear the selection and leave the mode
        ' unchanged, so the first assertion would catch a missing "Hiragana".
        cmbIMEMode.SelectedIndex = cmbIMEMode.Items.IndexOf("Hiragana")
        Assert.Equal(ImeMode.Hiragana, mtxtTest.ImeMode)

        cmbIMEMode.SelectedIndex = cmbIMEMode.Items.IndexOf("Inherit")
        ' The value read back after choosing Inherit is not compared with Inherit. It is only
        ' checked to be a defined ImeMode member, and the message shows what was read.
        Assert.True([Enum].IsDefined(GetType(ImeMode), mtxtTest.ImeMode), mtxtTest.ImeMode.ToString)
    End Sub

    <Fact>
    Public Sub QuitClosesTheWindowAndEndsTheProgram()
        Dim frmRun As frmMain = Nothing
        Dim blnStuck As Boolean = False
        Using tmrQuit As New Timer With {.Interval = 200}
            AddHandler tmrQuit.Tick,
                Sub()
                    If frmRun Is Nothing Then
                        ' Single fails unless Main opened exactly one frmMain. That form is the
                        ' one whose Quit button is clicked on the first tick.
                        frmRun = Application.OpenForms.OfType(Of frmMain).Single
                        Find(Of Button)("btnQuit", frmRun).PerformClick()
                    Else
                        ' Quit left the window open: end the loop so that the test fails instead of hanging.
                        blnStuck = True
                        Application.ExitThread()
                    End If
                End Sub
            tmrQuit.Start()
            ' Main runs its own message loop on this thread and returns only when that loop ends.
            ' The timer, created before the loop starts, ticks inside it.
            frmMain.Main()
        End Using
        Assert.False(blnStuck)
        ' A disposed form shows that Quit closed the window and did not merely hide it.
        Assert.True(frmRun.IsDisposed)
    End Sub
End Class
