' Lets the user view and change a fixed set of device registry settings from one form. A draggable
' scroll strip moves a panel of feature buttons. Each button calls Initialization with Flag True,
' which loads the current registry values into that feature's panel, shows the panel and locks the
' button panel. The panel's OK handler confirms with the user, writes the values through WriteReg,
' and then calls Initialization with Flag False. Cancel makes that same call without writing. The
' SOS and soft-key features edit working arrays, which reach the registry only on OK. Load checks
' the device name and closes the form on any unsupported model.
Imports System
Imports Microsoft.Win32

Public Class Form1

#Region " 레지스트리 상수 및 함수 "
    ' 카메라 무음 경로
    Private Const RegCam As String = "\Software\Samsung\Camera\"
    ' 배터리 경고 제거 경로
    Private Const RegBatt As String = "\ControlPanel\Notifications\{A877D663-239C-47a7-9304-0D347F580408}\"
    ' 터치 감도 설정 경로
    Private Const RegTouch As String = "\Hardware\Devicemap\Touch\"
    ' 응급전화 설정 경로
    Private Const RegSOS As String = "\Security\ECallWithoutSIM\"
    ' 데이터 알림 제거
    Private Const RegDataMsg As String = "\Software\Samsung\Phone\"
    ' SD Card 이름 변경
    Private Const RegSDCard As String = "\System\StorageManager\Profiles\SDMemory\"
    ' 소프트키 변경
    Private Const RegSoftKey As String = "\Software\Microsoft\Today\Keys\"
    ' 화면 밝기 최저로
    Private Const RegLcdDim As String = "\System\CurrentControlSet\Control\Power\State\On\"

    ' 레지스트리 쓰기
    Private Sub WriteReg(ByVal regRoot As String, ByVal regPath As String, ByVal regName As String, ByVal regValue As Object, ByVal regKind As Microsoft.Win32.RegistryValueKind)
        ' Registry.SetValue needs a full key name that starts with a hive name, so the short roots
        ' used throughout the form are mapped here, and any other root string passes through
        ' unchanged. Each path constant starts with a backslash, so the result reads like
        ' "HKEY_CURRENT_USER" followed by the RegCam path.
        Select Case regRoot
            Case "HKLM"
                regRoot = "HKEY_LOCAL_MACHINE"
            Case "HKCU"
                regRoot = "HKEY_CURRENT_USER"
            Case "HKCR"
                regRoot = "HKEY_CLASSES_ROOT"
        End Select
        ' SetValue creates a missing key. regKind fixes the stored type, and the OK handlers pass
        ' DWord for every option that Initialization reads back with CInt, and String for text
        ' fields.
        Registry.SetValue(regRoot + regPath, regName, regValue, regKind)
    End Sub

    ' 레지스트리 읽기
    Private Function ReadReg(ByVal regRoot As String, ByVal regPath As String, ByVal regName As String) As Object
        ' CreateSubKey opens the key, or creates an empty one if it is missing, so a read can
        ' leave a new key behind. GetValue returns Nothing when the value is absent. The key is
        ' closed again after the read.
        ' CreateSubKey takes the path without the backslashes around it, so that it opens the
        ' same key that SetValue writes in WriteReg.
        regPath = regPath.Trim("\"c)
        ' Callers in this form pass only "HKLM" and "HKCU".
        Select Case regRoot
            Case "HKLM"
                Using regKey As RegistryKey = Registry.LocalMachine.CreateSubKey(regPath)
                    Return regKey.GetValue(regName)
                End Using
            Case "HKCU"
                Using regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(regPath)
                    Return regKey.GetValue(regName)
                End Using
            Case "HKCR"
                Using regKey As RegistryKey = Registry.ClassesRoot.CreateSubKey(regPath)
                    Return regKey.GetValue(regName)
                End Using
        End Select
        ' Reached only for a root other than the three above; no key is opened and the literal
        ' "??" is returned as the value.
        Return "??"
    End Function

    ' 제품 ID 읽기
    Private Function GetDeviceName() As String
        ' The Object result is converted implicitly to String. A missing value gives Nothing,
        ' which VB compares as an empty string, so it fails the model check in Form1_Load.
        Return ReadReg("HKLM", "\Ident\", "OrigName")
    End Function

#End Region

#Region " 스크롤 관련 함수 "
    ' 스크롤 관련
    ' 스크롤바 변수
    Dim tmpY, tmpPicY As Integer
    ''' <summary>
    ''' tmpY and tmpPicY hold the pointer Y and pnlButtons.Top captured at MouseDown. bScrolling is
    ''' True only between a left-button press and release on picScroll.
    ''' </summary>
    Dim bScrolling As Boolean
    ' 패널 이동 함수
    Private Sub MovePanel(ByVal CurY As Integer)
        ' CurY is the offset from the press point, not from the previous move, so each call
        ' recomputes the position from the drag start instead of accumulating. Offsets with an
        ' even value return without moving the panel.
        If CurY Mod 2 = 0 Then Return ' 떨림현상 방지
        Dim EndY As Integer = tmpPicY + CurY
        ' Top stays within -124 to -4; -4 is the resting position that Load sets. Example:
        ' starting at -4 with the press at Y 100, a move to Y 151 gives CurY -51 and Top -55. A
        ' move to Y 251 gives -151, so EndY -155 is clamped to -124.
        If EndY > -4 Then
            EndY = -4
        ElseIf EndY < -124 Then
            EndY = -124
        End If
        pnlButtons.Top = EndY
        ' Repaints at once so that the panel follows the pointer during the drag.
        pnlButtons.Refresh()
    End Sub
#End Region

#Region " 패널 초기화 "
    ' 패널 초기화
    ' 이전 패널 비활성화, 현재 패널 활성화
    Private Sub Initialization(ByVal Who As String, ByVal Flag As Boolean)
        ' Who selects the feature and Flag selects open or close. Both directions reread the
        ' registry, so closing after OK leaves the controls holding what was actually written. A
        ' Who value that no case matches only toggles pnlButtons.
        Select Case Who
            Case "CAMPATH"
                txtPicPath.Text = ReadReg("HKCU", RegCam, "CameraPath")
                txtMovPath.Text = ReadReg("HKCU", RegCam, "CamcorderPath")
                pnlCamPath.Visible = Flag
                pnlCamPath.Enabled = Flag
            Case "CAMMUTE"
                ' CInt of a missing value gives 0. Only a ShutterSound of exactly 6 selects option
                ' A; anything else selects D.
                Dim SS As Integer = CInt(ReadReg("HKCU", RegCam, "ShutterSound"))
                If SS = 6 Then
                    optCamMuteA.Checked = True
                Else
                    optCamMuteD.Checked = True
                End If
                pnlCamMute.Visible = Flag
                pnlCamMute.Enabled = Flag
            Case "BATTNO"
                ' A missing Options value also reads as 0 and so selects option A, the same state
                ' that OK writes for A.
                Dim BN As Integer = CInt(ReadReg("HKCU", RegBatt, "Options"))
                If BN = 0 Then
                    OptBattNoA.Checked = True
                Else
                    OptBattNoD.Checked = True
                End If
                pnlBattNo.Visible = Flag
                pnlBattNo.Enabled = Flag
            Case "TOUCH"
                ' The registry value goes straight into the track bar, so a stored value outside
                ' the bar's Minimum..Maximum makes this assignment throw.
                Dim TN As Integer = CInt(ReadReg("HKLM", RegTouch, "TouchSensitivity"))
                trkTouch.Value = TN
                pnlTouch.Visible = Flag
                pnlTouch.Enabled = Flag
            Case "SOS"
                ' The List value replaces the whole working array, so its length now follows the
                ' registry. The loop below needs at least 11 entries. Entries alternate name then
                ' number, so item k has its name at 2k and its number at 2k+1. It is a copy, so
                ' that edits reach the registry only through OK.
                astrSOS = CType(ReadReg("HKLM", RegSOS, "List"), String()).Clone()
                cmbName.Items.Clear()
                ' i steps through the even name indices 0, 2 … 10, and i / 2 + 1 numbers the six
                ' labels 1 to 6; the numbers at odd indices are not shown in the list.
                For i As Integer = 0 To 10 Step 2
                    cmbName.Items.Add(CStr(i / 2 + 1) + ". " + astrSOS(i))
                Next
                cmbName.SelectedIndex = 0
                pnlSOS.Visible = Flag
                pnlSOS.Enabled = Flag
            Case "DATAMSG"
                ' Value 1 selects A; any other value, including a missing one, selects D.
                Dim DM As Integer = CInt(ReadReg("HKCU", RegDataMsg, "UserCfrmWarningUI"))
                If DM = 1 Then
                    optDataMsgA.Checked = True
                Else
                    optDataMsgD.Checked = True
                End If
                pnlDataMsg.Visible = Flag
                pnlDataMsg.Enabled = Flag
            Case "SDCARD"
                txtSDCard.Text = ReadReg("HKLM", RegSDCard, "Folder")
                pnlSDCard.Visible = Flag
                pnlSDCard.Enabled = Flag
            Case "SOFTKEY"
                ' astrSoftKey holds two path/name pairs: index 0 is the left path and 1 the left
                ' name, index 2 the right path and 3 the right name. btnSoftKeyOK writes paths
                ' wrapped in quotes, so the quotes are stripped here for editing.
                astrSoftKey(0) = ReadReg("HKCU", RegSoftKey + "112\", "Open")
                astrSoftKey(1) = ReadReg("HKCU", RegSoftKey + "112\", "Default")
                astrSoftKey(2) = ReadReg("HKCU", RegSoftKey + "113\", "Open")
                astrSoftKey(3) = ReadReg("HKCU", RegSoftKey + "113\", "Default")
                ' 따옴표 제거
                astrSoftKey(0) = Replace(astrSoftKey(0), """", "")
                astrSoftKey(2) = Replace(astrSoftKey(2), """", "")
                cmbSoftKey.Items.Clear()
                cmbSoftKey.Items.Add("왼쪽" + " (" + astrSoftKey(1) + ")")
                ' A missing or empty right name compares equal to "", so the right entry shows the
                ' unregistered label.
                If astrSoftKey(3) <> "" Then
                    cmbSoftKey.Items.Add("오른쪽" + " (" + astrSoftKey(3) + ")")
                Else
                    cmbSoftKey.Items.Add("오른쪽 (<미등록>)")
                End If
                cmbSoftKey.SelectedIndex = 0
                pnlSoftKey.Visible = Flag
                pnlSoftKey.Enabled = Flag
            Case "LCDDIM"
                ' Value 1 selects A; anything else selects D.
                Dim LD As Integer = CInt(ReadReg("HKLM", RegLcdDim, "bkl1:"))
                If LD = 1 Then
                    optLcdDimA.Checked = True
                Else
                    optLcdDimD.Checked = True
                End If
                pnlLcdDim.Visible = Flag
                pnlLcdDim.Enabled = Flag
        End Select
        ' Opening a panel disables the button panel underneath so that only one feature is edited
        ' at a time; closing re-enables it.
        If Flag = False Then
            pnlButtons.Enabled = True
        Else
            pnlButtons.Enabled = False
        End If
    End Sub
#End Region

    ' 응급전화 목록 복사본
    Dim astrSOS(11) As String
    ''' <summary>
    ''' astrSOS is the working list of six name/number pairs, edited by Add, Delete and Format.
    ''' astrSOS_Ori is the twelve-entry list that Format copies back. Its last pair, the
    ''' "&lt;미등록&gt;" name with a single-space number, is the same pair that Delete writes.
    ''' </summary>
    Dim astrSOS_Ori() As String = {"국정원", "111", "경찰서", "112", "간첩신고", "113", "소방서", "119", "고객센터", "114", "<미등록>", " "}
    ' 소프트키 목록 복사본
    Dim astrSoftKey(4) As String
    ' 사용 불가 문자 목록
    Dim strNeverUse As String = "\/:*?""<>|"

    ' 모델 확인
    Dim ModelOK As Boolean

    Private Declare Ansi Function RegOpenKey Lib "advapi32.dll" Alias "RegOpenKeyA" (ByVal hKey As Long, ByVal lpSubKey As String, ByRef phkResult As Long) As Long
    Private Declare Ansi Function SystemParametersInfo Lib "user32.dll" Alias "SystemParametersInfoA" (ByVal uAction As Long, ByVal uParam As Long, ByRef lpvParam As Object, ByVal fuWinIni As Long) As Long

    ''' <summary>
    ''' Close raises Form1_Closing, which may still cancel it.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' 종료
        Me.Close()
    End Sub

    ''' <summary>
    ''' Confirmation is asked only when the model check passed, so the close that Load queues for an
    ''' unsupported device goes through without a prompt.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' 프로그램 종료시 확인
        If ModelOK Then
            If MsgBox("정말로 종료하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then e.Cancel = True
        End If
    End Sub

    ' 스크롤 관련
    ' 스크롤바 클릭
    Private Sub picScroll_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picScroll.MouseDown
        ' Only a left-button press starts a drag; it records where the pointer and the panel
        ' started.
        If e.Button = MouseButtons.Left Then
            tmpY = e.Y
            tmpPicY = pnlButtons.Top
            bScrolling = True
        End If
    End Sub

    ' 스크롤바 드래그
    Private Sub picScroll_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picScroll.MouseMove
        ' Moves happen only while the left button is held and a drag was started on picScroll.
        If e.Button = MouseButtons.Left And bScrolling Then
            MovePanel(tmpY - e.Y)
        End If
    End Sub

    ' 스크롤바 놓으면
    Private Sub picScroll_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picScroll.MouseUp
        ' Applies the final offset once more, then ends the drag, so later moves without a new
        ' press do nothing.
        If e.Button = MouseButtons.Left Then
            MovePanel(tmpY - e.Y)
            bScrolling = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the button panel to its top resting position (-4, the upper clamp in MovePanel) and
    ''' stacks every feature panel and the About panel at the form's origin, hidden and disabled,
    ''' until a button opens one.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' 변수 초기화
        bScrolling = False
        ModelOK = True
        ' 스크롤바 초기화
        pnlButtons.Top = -4
        ' 시작할 때 모든 패널 숨기기
        With pnlCamPath
            .Top = 0
            .Left = 0
            .Visible = False
            .Enabled = False
        End With
        With pnlCamMute
            .Top = 0
            .Left = 0
            .Visible = False
            .Enabled = False
        End With
        With pnlBattNo
            .Top = 0
            .Left = 0
            .Visible = False
            .Enabled = False
        End With
        With pnlTouch
            .Top = 0
            .Left = 0
            .Visible = False
            .Enabled = False
        End With
        With pnlSOS
            .Top = 0
            .Left = 0
            .Visible = False
            .Enabled = False
        End With
        With pnlDataMsg
            .Top = 0
            .Left = 0
            .Visible = False
            .Enabled = False
        End With
        With pnlSDCard
            .Top = 0
            .Left = 0
            .Visible = False
            .Enabled = False
        End With
        With pnlSoftKey
            .Top = 0
            .Left = 0
            .Visible = False
            .Enabled = False
        End With
        With pnlLcdDim
            .Top = 0
            .Left = 0
            .Visible = False
            .Enabled = False
        End With
        With pnlAbout
            .Top = 0
            .Left = 0
            .Visible = False
            .Enabled = False
        End With

        ' 모델 확인
        Dim DeviceName As String = GetDeviceName()
        ' Any device name other than the two accepted model names, including a missing one, shows
        ' the error and clears ModelOK.
        If DeviceName <> "SPH-M4650" And DeviceName <> "SPH-M4655" Then
            MsgBox("이 프로그램은 SPH-M465X 모델만 지원합니다.", MsgBoxStyle.Critical)
            ModelOK = False
            ' Closes once Load has returned; closing inside Load breaks the window being shown.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End If
    End Sub

    ' 주메뉴 버튼
    ' 카메라 저장 경로 변경
    Private Sub btnCamPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCamPath.Click
        Initialization("CAMPATH", True)
    End Sub

    ' 카메라 무음 활성화 여부
    Private Sub btnCamMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCamMute.Click
        Initialization("CAMMUTE", True)
    End Sub

    ' 파일 저장 경로 변경
    ' 확인
    Private Sub btnCamPathOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCamPathOK.Click
        Dim Ret As MsgBoxResult = MsgBox("정말로 적용하시겠습니까?" + vbCrLf + "잘못된 경로의 경우 오류가 발생할 수 있습니다.", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Ret = MsgBoxResult.No Then Exit Sub
        ' The Else branch is reached only after Yes with at least one empty path. The error then
        ' shows and the panel stays open, so nothing is written.
        If Ret = MsgBoxResult.Yes And (txtPicPath.Text <> "" And txtMovPath.Text <> "") Then
            WriteReg("HKCU", RegCam, "CameraPath", txtPicPath.Text, RegistryValueKind.String)
            WriteReg("HKCU", RegCam, "CamcorderPath", txtMovPath.Text, RegistryValueKind.String)
            Initialization("CAMPATH", False)
        Else
            MsgBox("공백이 있습니다.", MsgBoxStyle.Critical)
        End If
    End Sub

    ' 취소
    Private Sub btnCamPathCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCamPathCancel.Click
        Initialization("CAMPATH", False)
    End Sub

    ' 카메라 무음 활성화 여부
    ' 확인
    Private Sub btnCamMuteOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCamMuteOK.Click
        Dim Ret As MsgBoxResult = MsgBox("정말로 적용하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Ret = MsgBoxResult.Yes Then
            ' Option A writes the three sound values 6, 11 and 6, and option D writes 0 to all
            ' three. Initialization checks only ShutterSound when it chooses which option to show.
            If optCamMuteA.Checked Then
                WriteReg("HKCU", RegCam, "ShutterSound", 6, RegistryValueKind.DWord)
                WriteReg("HKCU", RegCam, "StartSound", 11, RegistryValueKind.DWord)
                WriteReg("HKCU", RegCam, "EndSound", 6, RegistryValueKind.DWord)
            Else
                WriteReg("HKCU", RegCam, "ShutterSound", 0, RegistryValueKind.DWord)
                WriteReg("HKCU", RegCam, "StartSound", 0, RegistryValueKind.DWord)
                WriteReg("HKCU", RegCam, "EndSound", 0, RegistryValueKind.DWord)
            End If
            Initialization("CAMMUTE", False)
        End If
    End Sub

    ' 취소
    Private Sub BtnCamMuteCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCamMuteCancel.Click
        Initialization("CAMMUTE", False)
    End Sub

    ' 배터리 경고 제거
    Private Sub btnBattNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBattNo.Click
        Initialization("BATTNO", True)
    End Sub

    ' 확인
    Private Sub btnBattNoOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBattNoOK.Click
        Dim Ret As MsgBoxResult = MsgBox("정말로 적용하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Ret = MsgBoxResult.Yes Then
            ' A writes 0 and D writes 1, the same mapping Initialization reads back.
            If OptBattNoA.Checked Then
                WriteReg("HKCU", RegBatt, "Options", 0, RegistryValueKind.DWord)
            Else
                WriteReg("HKCU", RegBatt, "Options", 1, RegistryValueKind.DWord)
            End If
            Initialization("BATTNO", False)
        End If
    End Sub

    ' 취소
    Private Sub btnBattNoCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBattNoCancel.Click
        Initialization("BATTNO", False)
    End Sub

    ' 터치 감도 설정
    Private Sub btnTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTouch.Click
        Initialization("TOUCH", True)
    End Sub

    ' 확인
    Private Sub btnTouchOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTouchOK.Click
        Dim Ret As MsgBoxResult = MsgBox("정말로 적용하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Ret = MsgBoxResult.Yes Then
            ' The track bar value is stored as a DWORD under HKLM and is read back into the bar
            ' the next time the panel opens.
            WriteReg("HKLM", RegTouch, "TouchSensitivity", trkTouch.Value, RegistryValueKind.DWord)
            Initialization("TOUCH", False)
        End If
    End Sub

    ' 취소
    Private Sub btnTouchCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTouchCancel.Click
        Initialization("TOUCH", False)
    End Sub

    ' 응급전화 변경
    Private Sub btnSOS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSOS.Click
        Initialization("SOS", True)
    End Sub

    ' 응급전화 번호
    Private Sub txtNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum.TextChanged
        ' Removes leading and trailing spaces as the user types. When trimming changes nothing,
        ' the same text is assigned back.
        txtNum.Text = Trim(txtNum.Text)
    End Sub

    ' 응급전화 이름
    Private Sub cmbName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbName.SelectedIndexChanged
        ' Item k maps to name index 2k and number index 2k + 1; for example, item 2 gives (3) * 2
        ' - 2 = 4 and 5.
        txtName.Text = astrSOS((cmbName.SelectedIndex + 1) * 2 - 2)
        txtNum.Text = astrSOS((cmbName.SelectedIndex + 1) * 2 - 1)
    End Sub

    ' 삭제
    Private Sub btnSOSDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSOSDel.Click
        Dim tmpIndex As Integer
        If MsgBox("선택한 항목을 지우시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' Deleting writes the placeholder pair into the working copy only; the registry
            ' changes on OK.
            astrSOS((cmbName.SelectedIndex + 1) * 2 - 2) = "<미등록>"
            astrSOS((cmbName.SelectedIndex + 1) * 2 - 1) = " "
            ' Items.Clear drops the selection, so the index is saved first. Setting it back raises
            ' SelectedIndexChanged, which reloads the name and number boxes.
            tmpIndex = cmbName.SelectedIndex
            cmbName.Items.Clear()
            For i As Integer = 0 To 10 Step 2
                cmbName.Items.Add(CStr(i / 2 + 1) + ". " + astrSOS(i))
            Next
            cmbName.SelectedIndex = tmpIndex
        End If
    End Sub

    ' 적용
    Private Sub btnSOSAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSOSAdd.Click
        Dim tmpIndex As Integer
        If txtName.Text = "" Or txtNum.Text = "" Then
            MsgBox("빈 칸을 모두 채워주세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' IsNumeric also accepts decimal text, so any text containing a dot is rejected
        ' separately. On rejection the hyphens and dots are removed from the box, and the user
        ' must press the button again.
        If Not IsNumeric(txtNum.Text) Or InStr(txtNum.Text, ".") Then
            MsgBox("숫자만 입력해 주세요.", MsgBoxStyle.Critical)
            txtNum.Text = Replace(txtNum.Text, "-", "")
            txtNum.Text = Replace(txtNum.Text, ".", "")
            Exit Sub
        End If
        ' Stores the edit in the selected pair of the working copy, then rebuilds the labels so
        ' that a changed name shows in the list.
        astrSOS((cmbName.SelectedIndex + 1) * 2 - 2) = txtName.Text
        astrSOS((cmbName.SelectedIndex + 1) * 2 - 1) = txtNum.Text
        tmpIndex = cmbName.SelectedIndex
        cmbName.Items.Clear()
        For i As Integer = 0 To 10 Step 2
            cmbName.Items.Add(CStr(i / 2 + 1) + ". " + astrSOS(i))
        Next
        cmbName.SelectedIndex = tmpIndex
    End Sub

    ' 확인
    Private Sub btnSOSOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSOSOK.Click
        If MsgBox("변경된 내용을 적용하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' Writes the whole working array as one multi-string, in name/number order, then
            ' closes the panel, which reloads the list from the registry.
            WriteReg("HKLM", RegSOS, "List", astrSOS, RegistryValueKind.MultiString)
            Initialization("SOS", False)
        End If
    End Sub

    ' 취소
    Private Sub btnSOSCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSOSCancel.Click
        Initialization("SOS", False)
    End Sub

    ' 초기화
    Private Sub btnSOSFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSOSFormat.Click
        If MsgBox("출고 당시 목록으로 바뀝니다." + vbCrLf + "정말로 초기화하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' Copies the twelve factory entries element by element into the working copy; the
            ' registry keeps its old list until OK.
            For i As Integer = 0 To 11
                astrSOS(i) = astrSOS_Ori(i)
            Next
            cmbName.Items.Clear()
            For i As Integer = 0 To 10 Step 2
                cmbName.Items.Add(CStr(i / 2 + 1) + ". " + astrSOS(i))
            Next
            cmbName.SelectedIndex = 0
        End If
    End Sub

    ' 데이터 알림 제거
    Private Sub btnDataMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataMsg.Click
        Initialization("DATAMSG", True)
    End Sub

    ' 확인
    Private Sub btnDataMsgOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataMsgOK.Click
        Dim Ret As MsgBoxResult = MsgBox("정말로 적용하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Ret = MsgBoxResult.Yes Then
            ' A writes 1 and D writes 0, matching the check in Initialization.
            If optDataMsgA.Checked Then
                WriteReg("HKCU", RegDataMsg, "UserCfrmWarningUI", 1, RegistryValueKind.DWord)
            Else
                WriteReg("HKCU", RegDataMsg, "UserCfrmWarningUI", 0, RegistryValueKind.DWord)
            End If
            Initialization("DATAMSG", False)
        End If
    End Sub

    ' 취소
    Private Sub btnDataMsgCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataMsgCancel.Click
        Initialization("DATAMSG", False)
    End Sub

    ' SD Card 이름 변경
    Private Sub txtSDCard_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSDCard.TextChanged
        Dim bTmp As Boolean = False
        ' The loop starts at 1, so every character in strNeverUse is removed from the card name,
        ' the backslash included. Each character found is replaced out of the whole text, and the
        ' message shows after the loop.
        For i As Integer = 1 To Len(strNeverUse)
            If InStr(txtSDCard.Text, Mid(strNeverUse, i, 1)) Then
                txtSDCard.Text = Replace(txtSDCard.Text, Mid(strNeverUse, i, 1), "")
                bTmp = True
            End If
        Next
        If bTmp Then
            MsgBox(strNeverUse + vbCrLf + "위 문자들은 사용이 불가능합니다.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnSDCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSDCard.Click
        Initialization("SDCARD", True)
    End Sub

    ' 파일 저장 경로 변경
    Private Sub txtPicPath_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPicPath.TextChanged
        Dim bTmp As Boolean = False
        ' The loop starts at 2 and skips the first character of strNeverUse, the backslash, so
        ' paths keep their separators; the message likewise lists the characters from the second
        ' one on.
        For i As Integer = 2 To Len(strNeverUse)
            If InStr(txtPicPath.Text, Mid(strNeverUse, i, 1)) Then
                txtPicPath.Text = Replace(txtPicPath.Text, Mid(strNeverUse, i, 1), "")
                bTmp = True
            End If
        Next
        If bTmp Then
            MsgBox(Mid(strNeverUse, 2) + vbCrLf + "위 문자들은 사용이 불가능합니다.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub txtMovPath_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMovPath.TextChanged
        Dim bTmp As Boolean = False
        ' Same filter as the picture path, for the movie path.
        For i As Integer = 2 To Len(strNeverUse)
            If InStr(txtMovPath.Text, Mid(strNeverUse, i, 1)) Then
                txtMovPath.Text = Replace(txtMovPath.Text, Mid(strNeverUse, i, 1), "")
                bTmp = True
            End If
        Next
        If bTmp Then
            MsgBox(Mid(strNeverUse, 2) + vbCrLf + "위 문자들은 사용이 불가능합니다.", MsgBoxStyle.Critical)
        End If
    End Sub

    ' 확인
    Private Sub btnSDCardOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSDCardOK.Click
        Dim Ret As MsgBoxResult = MsgBox("정말로 적용하시겠습니까?" + vbCrLf + "잘못된 이름의 경우 오류가 발생할 수 있습니다.", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Ret = MsgBoxResult.No Then Exit Sub
        ' Yes with an empty name falls to the Else branch, showing the error and writing nothing.
        If Ret = MsgBoxResult.Yes And txtSDCard.Text <> "" Then
            WriteReg("HKLM", RegSDCard, "Folder", txtSDCard.Text, RegistryValueKind.String)
            Initialization("SDCARD", False)
        Else
            MsgBox("공백이 있습니다.", MsgBoxStyle.Critical)
        End If
    End Sub

    ' 취소
    Private Sub btnSDCardCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSDCardCancel.Click
        Initialization("SDCARD", False)
    End Sub

    ' 소프트키 변경
    Private Sub btnSoftKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoftKey.Click
        Initialization("SOFTKEY", True)
    End Sub

    Private Sub cmbSoftKey_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSoftKey.SelectedIndexChanged
        ' Entry k gives SlotNum 2(k + 1), with the name at SlotNum - 1 and the path at SlotNum -
        ' 2; for example, the right entry (k = 1) gives 4, so name index 3 and path index 2.
        Dim SlotNum As Integer = (cmbSoftKey.SelectedIndex + 1) * 2
        txtSoftKeyName.Text = astrSoftKey(SlotNum - 1)
        txtSoftKeyPath.Text = astrSoftKey(SlotNum - 2)
    End Sub

    ' 적용
    Private Sub btnSoftKeyAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoftKeyAdd.Click
        Dim SlotNum As Integer = (cmbSoftKey.SelectedIndex + 1) * 2
        ' Both boxes must be filled; the change goes into astrSoftKey only, and reaches the
        ' registry on OK.
        If txtSoftKeyName.Text = "" Or txtSoftKeyPath.Text = "" Then
            MsgBox("빈 칸을 모두 채워주세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        astrSoftKey(SlotNum - 1) = txtSoftKeyName.Text
        astrSoftKey(SlotNum - 2) = txtSoftKeyPath.Text
        ' SlotNum is reused to hold the selected entry, because Items.Clear below drops the
        ' selection; restoring it reloads the text boxes.
        SlotNum = cmbSoftKey.SelectedIndex
        cmbSoftKey.Items.Clear()
        cmbSoftKey.Items.Add("왼쪽" + " (" + astrSoftKey(1) + ")")
        If astrSoftKey(3) <> "" Then
            cmbSoftKey.Items.Add("오른쪽" + " (" + astrSoftKey(3) + ")")
        Else
            cmbSoftKey.Items.Add("오른쪽 (<미등록>)")
        End If
        cmbSoftKey.SelectedIndex = SlotNum
    End Sub

    Private Sub txtSoftKeyPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSoftKeyPath.TextChanged
        Dim bTmp As Boolean = False
        ' Same filter as the camera paths, so backslashes are kept in the program path.
        For i As Integer = 2 To Len(strNeverUse)
            If InStr(txtSoftKeyPath.Text, Mid(strNeverUse, i, 1)) Then
                txtSoftKeyPath.Text = Replace(txtSoftKeyPath.Text, Mid(strNeverUse, i, 1), "")
                bTmp = True
            End If
        Next
        If bTmp Then
            MsgBox(Mid(strNeverUse, 2) + vbCrLf + "위 문자들은 사용이 불가능합니다.", MsgBoxStyle.Critical)
        End If
    End Sub

    ' 확인
    Private Sub btnSoftKeyOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoftKeyOK.Click
        Dim Ret As MsgBoxResult = MsgBox("정말로 적용하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Ret = MsgBoxResult.Yes Then
            ' The path is stored wrapped in double quotes; Initialization strips them again when
            ' the panel opens. The left pair is always written.
            WriteReg("HKCU", RegSoftKey + "112\", "Open", """" + astrSoftKey(0) + """", RegistryValueKind.String)
            WriteReg("HKCU", RegSoftKey + "112\", "Default", astrSoftKey(1), RegistryValueKind.String)
            ' The right pair is written only when both its path and its name are non-empty;
            ' otherwise its registry values are left unchanged.
            If astrSoftKey(2) <> "" And astrSoftKey(3) <> "" Then
                WriteReg("HKCU", RegSoftKey + "113\", "Open", """" + astrSoftKey(2) + """", RegistryValueKind.String)
                WriteReg("HKCU", RegSoftKey + "113\", "Default", astrSoftKey(3), RegistryValueKind.String)
            End If
            Initialization("SOFTKEY", False)
        End If
    End Sub

    ' 취소
    Private Sub btnSoftKeyCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoftKeyCancel.Click
        Initialization("SOFTKEY", False)
    End Sub

    ' 화면 밝기 최저로
    Private Sub btnLcdDim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLcdDim.Click
        Initialization("LCDDIM", True)
    End Sub

    ' 확인
    Private Sub btnLcdDimOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLcdDimOK.Click
        Dim Ret As MsgBoxResult = MsgBox("정말로 적용하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Ret = MsgBoxResult.Yes Then
            ' A writes 1 and D writes 0 to the same value that Initialization reads.
            If optLcdDimA.Checked Then
                WriteReg("HKLM", RegLcdDim, "bkl1:", 1, RegistryValueKind.DWord)
            Else
                WriteReg("HKLM", RegLcdDim, "bkl1:", 0, RegistryValueKind.DWord)
            End If
            Initialization("LCDDIM", False)
        End If
    End Sub

    ' 취소
    Private Sub btnLcdDimCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLcdDimCancel.Click
        Initialization("LCDDIM", False)
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Unlike Initialization, this shows the About panel without disabling pnlButtons.
        pnlAbout.Enabled = True
        pnlAbout.Visible = True
    End Sub

    Private Sub btnAboutClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAboutClose.Click
        ' Hides the About panel again; no registry state is involved.
        pnlAbout.Enabled = False
        pnlAbout.Visible = False
    End Sub
End Class
