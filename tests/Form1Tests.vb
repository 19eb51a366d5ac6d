''' <summary>
''' Drives the real Form1 as Main does: Application.Run on a thread of its own, over the registry
''' that MONO_REGISTRY_PATH and HOME point at. Its questions are answered from Answers; the texts
''' of its other message boxes, and of any question left without an answer, go to Messages.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' Registry key holding the camera's path and sound values; the camera tests seed it before Run
    ''' and read it back after saving.
    ''' </summary>
    Private Const Cam As String = "HKEY_CURRENT_USER\Software\Samsung\Camera"
    ''' <summary>
    ''' Registry key whose List value holds the emergency entries as a multi-string of alternating
    ''' name and number, so six entries take twelve strings.
    ''' </summary>
    Private Const SOS As String = "HKEY_LOCAL_MACHINE\Security\ECallWithoutSIM"
    ''' <summary>
    ''' Ends with a backslash so a soft key's number ("112" or "113") can be appended to form its
    ''' key.
    ''' </summary>
    Private Const Keys As String = "HKEY_CURRENT_USER\Software\Microsoft\Today\Keys\"
    ''' <summary>
    ''' Second line of the refusal message; the expected text is the refused characters, vbCrLf,
    ''' then this line, once for each refused character.
    ''' </summary>
    Private Const Refused As String = "위 문자들은 사용이 불가능합니다."
    ''' <summary>
    ''' Lets reflection reach private instance fields and protected instance methods, both on Form1
    ''' and on the message box form.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    ''' <summary>
    ''' Replies queued by Click and taken in order by Answer; Click requires the queue to be empty
    ''' again afterwards, so each queued reply must meet exactly one question.
    ''' </summary>
    Private ReadOnly Answers As New Queue(Of DialogResult)
    ''' <summary>
    ''' Gathers text across every Run of one test method, so a test that calls Run twice sees both
    ''' runs' messages in order.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' Assigned on the UI thread; steps read it on that same thread through the Shown handler.
    ''' </summary>
    Private Form As Form1

    ' Runs Form1 on the given model. Steps run once it is shown; then it is closed, answering Yes.
    Private Sub Run(model As String, Optional steps As Action = Nothing)
        ' Written before Form1 is constructed, so the model check at startup sees this value.
        Registry.SetValue("HKEY_LOCAL_MACHINE\Ident", "OrigName", model)
        ' Set inside the Shown handler, because an exception escaping there would leave the UI
        ' thread instead of reaching the test; it is rethrown after Join.
        Dim failure As Exception = Nothing
        Dim ui As New Thread(
            Sub()
                ' Created on the UI thread so that thread's message loop owns its window.
                Form = New Form1()
                ' A Forms timer ticks on the UI thread's message loop, which keeps running inside
                ' a modal message box, so Answer can dismiss boxes shown while a click in steps
                ' has not returned.
                Dim answerer As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                AddHandler answerer.Tick, AddressOf Answer
                If steps IsNot Nothing Then
                    ' Steps run from Shown, after the first display, on the UI thread, so clicks
                    ' and their modal questions behave as in normal use.
                    AddHandler Form.Shown,
                        Sub()
                            Try
                                steps()
                            Catch ex As Exception
                                failure = ex
                            End Try
                            ' Skipped when steps already closed the form, as ExitAsksFirst does;
                            ' otherwise the queued Yes answers the question asked on closing. It
                            ' also runs after a failure, so the thread still ends.
                            If Form.Visible Then Answers.Enqueue(DialogResult.Yes) : Form.Close()
                        End Sub
                End If
                ' Blocks until the form closes. With no steps nothing here closes it, so Form1
                ' must end by itself, as it does on an unsupported model, or the Join fails after
                ' 60 seconds.
                Application.Run(Form)
                ' Disposed only after the loop ends, so no tick can arrive on a finished thread.
                answerer.Dispose()
            End Sub)
        ' Windows Forms expects its UI thread to be a single-threaded apartment.
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ' The timeout turns a hung form into a failed test instead of a run that never ends.
        Assert.True(ui.Join(60000), "Form1 did not close")
        ' Rethrows with the stack trace from the UI thread kept.
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Handles at most one visible message box per tick; a box opened in reply gets its turn 50 ms
    ''' later.
    ''' </summary>
    Private Sub Answer(sender As Object, e As EventArgs)
        For Each box As Form In Application.OpenForms
            If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                ' Text and button set are read from the box's private fields by name, since the
                ' box offers them no other way.
                Dim text As String = box.GetType().GetField("msgbox_text", Flags).GetValue(box)
                ' A box with only OK informs rather than asks, so its text is recorded and it is
                ' dismissed with OK.
                If box.GetType().GetField("msgbox_buttons", Flags).GetValue(box) = MessageBoxButtons.OK Then
                    Messages.Add(text)
                    ' Setting DialogResult on a modal form closes it, which returns control to the
                    ' code that showed it.
                    box.DialogResult = DialogResult.OK
                ElseIf Answers.Count > 0 Then
                    box.DialogResult = Answers.Dequeue()
                Else
                    ' The prefix lets a question that found no queued reply show up as a failed
                    ' Messages assertion, and Cancel closes it so the test does not hang.
                    Messages.Add("unanswered: " + text)
                    box.DialogResult = DialogResult.Cancel
                End If
                Return
            End If
        Next
    End Sub

    Private Function Control(Of T)(name As String) As T
        ' Reads Form1's private field named "_" + name; a name with no such field fails on the
        ' null GetField result.
        Return GetType(Form1).GetField("_" + name, Flags).GetValue(Form)
    End Function

    ' Clicks the named button or menu item, answering the questions it asks in order.
    Private Sub Click(name As String, ParamArray replies() As DialogResult)
        For Each reply In replies
            Answers.Enqueue(reply)
        Next
        ' Late-bound call, so the same helper clicks both buttons and menu items, since each has
        ' PerformClick.
        Control(Of Object)(name).PerformClick()
        ' Questions are modal, so all were answered before PerformClick returned; anything left
        ' means fewer questions were asked than replies given.
        Assert.Empty(Answers)
    End Sub

    Private Sub Type(name As String, text As String)
        ' Setting Text raises TextChanged, so any filtering Form1 does on input has run before the
        ' test reads the box back.
        Control(Of TextBox)(name).Text = text
    End Sub

    Private Function Text(name As String) As String
        Return Control(Of Control)(name).Text
    End Function

    Private Function Checked(name As String) As Boolean
        Return Control(Of RadioButton)(name).Checked
    End Function

    Private Sub [Select](name As String, index As Integer)
        Control(Of ComboBox)(name).SelectedIndex = index
    End Sub

    Private Function Items(name As String) As String()
        Return Control(Of ComboBox)(name).Items.Cast(Of String)().ToArray()
    End Function

    Private Sub Mouse(action As String, y As Integer)
        ' OnMouseDown, OnMouseMove and OnMouseUp are protected on Control, so they are invoked by
        ' reflection on picScroll with x fixed at 20 and only y varying.
        GetType(Control).GetMethod("OnMouse" + action, Flags).Invoke(Control(Of PictureBox)("picScroll"), {New MouseEventArgs(MouseButtons.Left, 1, 20, y, 0)})
    End Sub

    ' A setting of two options stored as one value: opening selects the option that the stored
    ' value gives, and OK answered Yes writes the value of the option selected.
    Private Sub Toggles(panel As String, optionA As String, optionD As String, key As String, name As String, a As Integer, d As Integer)
        ' Stores option A's value first, so opening the panel must check optionA. Switching to D
        ' and back then checks both the write and the read of each value.
        Registry.SetValue(key, name, a)
        Run("SPH-M4650",
            Sub()
                Click("btn" + panel)
                Assert.True(Checked(optionA))
                Control(Of RadioButton)(optionD).Checked = True
                Click("btn" + panel + "OK", DialogResult.Yes)
                Assert.Equal(d, Registry.GetValue(key, name, Nothing))
                Click("btn" + panel)
                Assert.True(Checked(optionD))
                Control(Of RadioButton)(optionA).Checked = True
                Click("btn" + panel + "OK", DialogResult.Yes)
                Assert.Equal(a, Registry.GetValue(key, name, Nothing))
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub StartsOnlyOnItsOwnModels()
        Run("SPH-M4650",
            Sub()
                ' At start the button list is usable and every settings panel listed below is
                ' hidden.
                Assert.True(Control(Of Panel)("pnlButtons").Enabled)
                For Each panel In {"pnlCamPath", "pnlCamMute", "pnlBattNo", "pnlTouch", "pnlSOS", "pnlDataMsg", "pnlSDCard", "pnlSoftKey", "pnlLcdDim", "pnlAbout"}
                    Assert.False(Control(Of Panel)(panel).Visible, panel)
                Next
                Assert.Empty(Messages)
            End Sub)
        ' On another model Form1 shows one message and closes by itself, so this Run needs no
        ' steps; the first run adds nothing to Messages.
        Run("SPH-M8200")
        Assert.Equal({"이 프로그램은 SPH-M465X 모델만 지원합니다."}, Messages)
    End Sub

    <Fact>
    Public Sub ExitAsksFirst()
        Run("SPH-M4655",
            Sub()
                ' No leaves the form open; Yes closes it, so Run's own close is skipped.
                Click("MenuItem3", DialogResult.No)
                Assert.True(Form.Visible)
                Click("MenuItem3", DialogResult.Yes)
                Assert.False(Form.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ScrollMovesTheButtonListWithinItsBounds()
        Run("SPH-M4650",
            Sub()
                Dim list = Control(Of Panel)("pnlButtons")
                ' The assertions pin the drag: a 51-pixel move takes the list to -55, a further
                ' one-pixel move leaves it there, a long move stops at -124, release leaves it at
                ' -4, and moves after release no longer scroll it.
                Mouse("Down", 100)
                Mouse("Move", 151)
                Assert.Equal(-55, list.Top)
                Mouse("Move", 152)
                Assert.Equal(-55, list.Top)
                Mouse("Move", 301)
                Assert.Equal(-124, list.Top)
                Mouse("Up", 1)
                Assert.Equal(-4, list.Top)
                Mouse("Move", 151)
                Assert.Equal(-4, list.Top)
            End Sub)
    End Sub

    <Fact>
    Public Sub CameraPathsSaveOnlyWhenBothAreSet()
        Registry.SetValue(Cam, "CameraPath", "\My Documents\사진")
        Registry.SetValue(Cam, "CamcorderPath", "\My Documents\동영상")
        Run("SPH-M4650",
            Sub()
                Click("btnCamPath")
                ' While a settings panel is open the button list is disabled, and closing the
                ' panel, whether by Cancel or a saved OK, enables it again.
                Assert.False(Control(Of Panel)("pnlButtons").Enabled)
                Assert.Equal("\My Documents\사진", Text("txtPicPath"))
                Assert.Equal("\My Documents\동영상", Text("txtMovPath"))
                For Each box In {"txtPicPath", "txtMovPath"}
                    ' Eight characters are refused in each of the two boxes, giving the sixteen
                    ' refusal messages expected at the end; each is dropped from the text.
                    For Each c In "/:*?""<>|"
                        Type(box, "\Storage Card\" + c)
                        Assert.Equal("\Storage Card\", Text(box))
                    Next
                Next
                Click("btnCamPathCancel")
                Assert.True(Control(Of Panel)("pnlButtons").Enabled)
                Assert.Equal("\My Documents\사진", Registry.GetValue(Cam, "CameraPath", Nothing))
                Click("btnCamPath")
                Type("txtPicPath", "\Storage Card\사진")
                ' With one path blank the Yes answers the question, then the blank message follows
                ' and nothing is written; the panel stays open, so the next steps type into it
                ' again.
                Type("txtMovPath", "")
                Click("btnCamPathOK", DialogResult.Yes)
                Assert.Equal("\My Documents\사진", Registry.GetValue(Cam, "CameraPath", Nothing))
                Type("txtMovPath", "\Storage Card\동영상")
                Click("btnCamPathOK", DialogResult.Yes)
                Assert.True(Control(Of Panel)("pnlButtons").Enabled)
                Assert.Equal("\Storage Card\사진", Registry.GetValue(Cam, "CameraPath", Nothing))
                Assert.Equal("\Storage Card\동영상", Registry.GetValue(Cam, "CamcorderPath", Nothing))
                Assert.Equal(Enumerable.Repeat("/:*?""<>|" + vbCrLf + Refused, 16).Append("공백이 있습니다."), Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub CameraMuteWritesAllThreeSounds()
        ' Besides ShutterSound, going back to option A also leaves StartSound at 11 and EndSound
        ' at 6.
        Toggles("CamMute", "optCamMuteA", "optCamMuteD", Cam, "ShutterSound", 6, 0)
        Assert.Equal(11, Registry.GetValue(Cam, "StartSound", Nothing))
        Assert.Equal(6, Registry.GetValue(Cam, "EndSound", Nothing))
    End Sub

    <Fact>
    Public Sub BatteryWarningWritesOptions()
        Toggles("BattNo", "OptBattNoA", "OptBattNoD", "HKEY_CURRENT_USER\ControlPanel\Notifications\{A877D663-239C-47a7-9304-0D347F580408}", "Options", 0, 1)
    End Sub

    <Fact>
    Public Sub DataNoticeWritesUserCfrmWarningUI()
        Toggles("DataMsg", "optDataMsgA", "optDataMsgD", "HKEY_CURRENT_USER\Software\Samsung\Phone", "UserCfrmWarningUI", 1, 0)
    End Sub

    <Fact>
    Public Sub LowestBrightnessWritesBkl1()
        ' The value name itself ends in a colon.
        Toggles("LcdDim", "optLcdDimA", "optLcdDimD", "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Power\State\On", "bkl1:", 1, 0)
    End Sub

    <Fact>
    Public Sub TouchSensitivitySavesTheTrackbar()
        Const Touch As String = "HKEY_LOCAL_MACHINE\Hardware\Devicemap\Touch"
        Registry.SetValue(Touch, "TouchSensitivity", 20)
        Run("SPH-M4650",
            Sub()
                Click("btnTouch")
                Dim bar = Control(Of TrackBar)("trkTouch")
                ' The trackbar opens at the stored 20, and OK saves its moved value.
                Assert.Equal(20, bar.Value)
                bar.Value = 45
                Click("btnTouchOK", DialogResult.Yes)
                Assert.Equal(45, Registry.GetValue(Touch, "TouchSensitivity", Nothing))
            End Sub)
    End Sub

    <Fact>
    Public Sub EmergencyListChangesAnEntryAndRefusesBadOnes()
        Dim list = {"집", "0211112222", "회사", "0233334444", "병원", "119", "학교", "0255556666", "경찰", "112", "<미등록>", " "}
        ' A copy is stored, so the array compared after Cancel stays apart from the one handed to
        ' the registry.
        Registry.SetValue(SOS, "List", list.Clone(), RegistryValueKind.MultiString)
        Run("SPH-M4650",
            Sub()
                Click("btnSOS")
                ' The combo lists the six names from the even positions, each numbered from 1.
                Assert.Equal({"1. 집", "2. 회사", "3. 병원", "4. 학교", "5. 경찰", "6. <미등록>"}, Items("cmbName"))
                [Select]("cmbName", 2)
                Assert.Equal("병원", Text("txtName"))
                Assert.Equal("119", Text("txtNum"))
                ' An empty name gives the fill-in message and changes nothing.
                Type("txtName", "")
                Click("btnSOSAdd")
                Type("txtName", "약국")
                ' "12-3" gives the digits-only message and leaves "123" in the box; "1.5" does the
                ' same, leaving "15".
                Type("txtNum", "12-3")
                Click("btnSOSAdd")
                Assert.Equal("123", Text("txtNum"))
                Type("txtNum", "1.5")
                Click("btnSOSAdd")
                Assert.Equal("15", Text("txtNum"))
                ' Refused adds leave entry 3 unchanged; only the all-digit number replaces it.
                Assert.Equal("3. 병원", Items("cmbName")(2))
                Type("txtNum", "0277778888")
                Click("btnSOSAdd")
                Assert.Equal("3. 약국", Items("cmbName")(2))
                Assert.Equal({"빈 칸을 모두 채워주세요.", "숫자만 입력해 주세요.", "숫자만 입력해 주세요."}, Messages)
                ' Cancel discards the change: the stored list is untouched, and reopening shows
                ' the old entry again.
                Click("btnSOSCancel")
                Assert.Equal(list, Registry.GetValue(SOS, "List", Nothing))
                Click("btnSOS")
                Assert.Equal("3. 병원", Items("cmbName")(2))
            End Sub)
    End Sub

    <Fact>
    Public Sub EmergencyListDeletesRestoresAndSaves()
        Registry.SetValue(SOS, "List", {"집", "0211112222", "회사", "0233334444", "병원", "119", "학교", "0255556666", "경찰", "112", "<미등록>", " "}, RegistryValueKind.MultiString)
        Run("SPH-M4650",
            Sub()
                Click("btnSOS")
                [Select]("cmbName", 1)
                ' Deleting turns the entry back into an unregistered one with " " as its number in
                ' the stored list.
                Click("btnSOSDel", DialogResult.Yes)
                Assert.Equal("2. <미등록>", Items("cmbName")(1))
                Assert.Equal("", Text("txtNum"))
                Click("btnSOSOK", DialogResult.Yes)
                Assert.Equal({"집", "0211112222", "<미등록>", " ", "병원", "119", "학교", "0255556666", "경찰", "112", "<미등록>", " "}, Registry.GetValue(SOS, "List", Nothing))
                Click("btnSOS")
                ' Format, answered Yes, replaces all six entries with a fixed list, which OK then
                ' saves as name and number pairs.
                Click("btnSOSFormat", DialogResult.Yes)
                Assert.Equal({"1. 국정원", "2. 경찰서", "3. 간첩신고", "4. 소방서", "5. 고객센터", "6. <미등록>"}, Items("cmbName"))
                Click("btnSOSOK", DialogResult.Yes)
                Assert.Equal({"국정원", "111", "경찰서", "112", "간첩신고", "113", "소방서", "119", "고객센터", "114", "<미등록>", " "}, Registry.GetValue(SOS, "List", Nothing))
            End Sub)
    End Sub

    <Fact>
    Public Sub SDCardNameDropsForbiddenCharactersAndRefusesEmpty()
        Const SDCard As String = "HKEY_LOCAL_MACHINE\System\StorageManager\Profiles\SDMemory"
        Registry.SetValue(SDCard, "Folder", "Storage Card")
        Run("SPH-M4650",
            Sub()
                Click("btnSDCard")
                Assert.Equal("Storage Card", Text("txtSDCard"))
                ' Empty text, once confirmed, gives the blank message and keeps the stored folder;
                ' the panel stays open for the next typing.
                Type("txtSDCard", "")
                Click("btnSDCardOK", DialogResult.Yes)
                Assert.Equal("Storage Card", Registry.GetValue(SDCard, "Folder", Nothing))
                ' Nine characters are refused here, backslash included, so the expected messages
                ' are nine refusals after the blank message.
                For Each c In "\/:*?""<>|"
                    Type("txtSDCard", "SD" + c + "카드")
                    Assert.Equal("SD카드", Text("txtSDCard"))
                Next
                Click("btnSDCardOK", DialogResult.Yes)
                Assert.Equal("SD카드", Registry.GetValue(SDCard, "Folder", Nothing))
                Assert.Equal(Enumerable.Repeat("\/:*?""<>|" + vbCrLf + Refused, 9).Prepend("공백이 있습니다."), Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub SoftKeysSaveTheRightKeyOnlyWhenItIsSet()
        ' Passing False lets the delete pass when the key is absent, so the right key starts
        ' unset.
        Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Today\Keys\113", False)
        Registry.SetValue(Keys + "112", "Open", """\Windows\tmail.exe""")
        Registry.SetValue(Keys + "112", "Default", "메일")
        Run("SPH-M4650",
            Sub()
                Click("btnSoftKey")
                Assert.Equal({"왼쪽 (메일)", "오른쪽 (<미등록>)"}, Items("cmbSoftKey"))
                ' The stored command is quoted; the path box shows it without its quotes, and
                ' saving adds them back.
                Assert.Equal("\Windows\tmail.exe", Text("txtSoftKeyPath"))
                Type("txtSoftKeyName", "문자")
                ' The colon is refused and dropped, so the saved path becomes \Windows\sms.exe.
                Type("txtSoftKeyPath", "\Windows\sms:.exe")
                Click("btnSoftKeyAdd")
                [Select]("cmbSoftKey", 1)
                ' The right key has no name or path yet, so Add gives the fill-in message, and OK
                ' saves only the left key.
                Click("btnSoftKeyAdd")
                Click("btnSoftKeyOK", DialogResult.Yes)
                Assert.Equal("""\Windows\sms.exe""", Registry.GetValue(Keys + "112", "Open", Nothing))
                Assert.Equal("문자", Registry.GetValue(Keys + "112", "Default", Nothing))
                ' GetValue returns Nothing when the key does not exist, which shows OK did not
                ' create the unset right key.
                Assert.Null(Registry.GetValue(Keys + "113", "Default", Nothing))
                Click("btnSoftKey")
                [Select]("cmbSoftKey", 1)
                Type("txtSoftKeyName", "카메라")
                Type("txtSoftKeyPath", "\Windows\camera.exe")
                Click("btnSoftKeyAdd")
                Assert.Equal({"왼쪽 (문자)", "오른쪽 (카메라)"}, Items("cmbSoftKey"))
                Click("btnSoftKeyOK", DialogResult.Yes)
                Assert.Equal("""\Windows\camera.exe""", Registry.GetValue(Keys + "113", "Open", Nothing))
                Assert.Equal("카메라", Registry.GetValue(Keys + "113", "Default", Nothing))
                Assert.Equal({"/:*?""<>|" + vbCrLf + Refused, "빈 칸을 모두 채워주세요."}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsItsTextUntilClosed()
        Run("SPH-M4650",
            Sub()
                Click("MenuItem1")
                Assert.True(Control(Of Panel)("pnlAbout").Visible)
                ' The about text names the SPH-M4655 model, whichever model the form was started
                ' on.
                Assert.Contains("SPH-M4655", Text("TextBox1"))
                Click("btnAboutClose")
                Assert.False(Control(Of Panel)("pnlAbout").Visible)
            End Sub)
    End Sub
End Class
