<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '컴퓨터에 맞게 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pnlContents = New System.Windows.Forms.Panel
        Me.picScroll = New System.Windows.Forms.PictureBox
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.btnSoftKey = New System.Windows.Forms.Button
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.btnLcdDim = New System.Windows.Forms.Button
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.btnSDCard = New System.Windows.Forms.Button
        Me.btnCamPath = New System.Windows.Forms.Button
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnDataMsg = New System.Windows.Forms.Button
        Me.btnSOS = New System.Windows.Forms.Button
        Me.btnTouch = New System.Windows.Forms.Button
        Me.btnBattNo = New System.Windows.Forms.Button
        Me.btnCamMute = New System.Windows.Forms.Button
        Me.pnlBattNo = New System.Windows.Forms.Panel
        Me.btnBattNoCancel = New System.Windows.Forms.Button
        Me.btnBattNoOK = New System.Windows.Forms.Button
        Me.OptBattNoD = New System.Windows.Forms.RadioButton
        Me.OptBattNoA = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.pnlCamMute = New System.Windows.Forms.Panel
        Me.BtnCamMuteCancel = New System.Windows.Forms.Button
        Me.btnCamMuteOK = New System.Windows.Forms.Button
        Me.optCamMuteD = New System.Windows.Forms.RadioButton
        Me.optCamMuteA = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnlTouch = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.trkTouch = New System.Windows.Forms.TrackBar
        Me.btnTouchCancel = New System.Windows.Forms.Button
        Me.btnTouchOK = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnlCamPath = New System.Windows.Forms.Panel
        Me.btnCamPathCancel = New System.Windows.Forms.Button
        Me.btnCamPathOK = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMovPath = New System.Windows.Forms.TextBox
        Me.txtPicPath = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlSOS = New System.Windows.Forms.Panel
        Me.btnSOSFormat = New System.Windows.Forms.Button
        Me.btnSOSOK = New System.Windows.Forms.Button
        Me.btnSOSDel = New System.Windows.Forms.Button
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtNum = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmbName = New System.Windows.Forms.ComboBox
        Me.btnSOSCancel = New System.Windows.Forms.Button
        Me.btnSOSAdd = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.pnlDataMsg = New System.Windows.Forms.Panel
        Me.btnDataMsgCancel = New System.Windows.Forms.Button
        Me.btnDataMsgOK = New System.Windows.Forms.Button
        Me.optDataMsgD = New System.Windows.Forms.RadioButton
        Me.optDataMsgA = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.pnlSDCard = New System.Windows.Forms.Panel
        Me.txtSDCard = New System.Windows.Forms.TextBox
        Me.btnSDCardCancel = New System.Windows.Forms.Button
        Me.btnSDCardOK = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.pnlSoftKey = New System.Windows.Forms.Panel
        Me.btnSoftKeyAdd = New System.Windows.Forms.Button
        Me.cmbSoftKey = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtSoftKeyName = New System.Windows.Forms.TextBox
        Me.txtSoftKeyPath = New System.Windows.Forms.TextBox
        Me.btnSoftKeyCancel = New System.Windows.Forms.Button
        Me.btnSoftKeyOK = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.pnlLcdDim = New System.Windows.Forms.Panel
        Me.btnLcdDimCancel = New System.Windows.Forms.Button
        Me.btnLcdDimOK = New System.Windows.Forms.Button
        Me.optLcdDimD = New System.Windows.Forms.RadioButton
        Me.optLcdDimA = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.pnlAbout = New System.Windows.Forms.Panel
        Me.btnAboutClose = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.pnlContents.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.pnlBattNo.SuspendLayout()
        Me.pnlCamMute.SuspendLayout()
        Me.pnlTouch.SuspendLayout()
        Me.pnlCamPath.SuspendLayout()
        Me.pnlSOS.SuspendLayout()
        Me.pnlDataMsg.SuspendLayout()
        Me.pnlSDCard.SuspendLayout()
        Me.pnlSoftKey.SuspendLayout()
        Me.pnlLcdDim.SuspendLayout()
        Me.pnlAbout.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "About"
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem2.Text = "Menu"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "종료"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(145, 250)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 14)
        Me.Label1.Text = "Ver 0.1 Beta"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 245)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(220, 18)
        '
        'pnlContents
        '
        Me.pnlContents.BackColor = System.Drawing.Color.White
        Me.pnlContents.Controls.Add(Me.picScroll)
        Me.pnlContents.Controls.Add(Me.pnlButtons)
        Me.pnlContents.Location = New System.Drawing.Point(0, 0)
        Me.pnlContents.Name = "pnlContents"
        Me.pnlContents.Size = New System.Drawing.Size(240, 240)
        '
        'picScroll
        '
        Me.picScroll.Image = CType(resources.GetObject("picScroll.Image"), System.Drawing.Image)
        Me.picScroll.Location = New System.Drawing.Point(200, 0)
        Me.picScroll.Name = "picScroll"
        Me.picScroll.Size = New System.Drawing.Size(40, 240)
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnSoftKey)
        Me.pnlButtons.Controls.Add(Me.PictureBox7)
        Me.pnlButtons.Controls.Add(Me.btnLcdDim)
        Me.pnlButtons.Controls.Add(Me.PictureBox10)
        Me.pnlButtons.Controls.Add(Me.Button7)
        Me.pnlButtons.Controls.Add(Me.PictureBox9)
        Me.pnlButtons.Controls.Add(Me.PictureBox8)
        Me.pnlButtons.Controls.Add(Me.btnSDCard)
        Me.pnlButtons.Controls.Add(Me.btnCamPath)
        Me.pnlButtons.Controls.Add(Me.PictureBox6)
        Me.pnlButtons.Controls.Add(Me.PictureBox5)
        Me.pnlButtons.Controls.Add(Me.PictureBox4)
        Me.pnlButtons.Controls.Add(Me.PictureBox3)
        Me.pnlButtons.Controls.Add(Me.PictureBox2)
        Me.pnlButtons.Controls.Add(Me.btnDataMsg)
        Me.pnlButtons.Controls.Add(Me.btnSOS)
        Me.pnlButtons.Controls.Add(Me.btnTouch)
        Me.pnlButtons.Controls.Add(Me.btnBattNo)
        Me.pnlButtons.Controls.Add(Me.btnCamMute)
        Me.pnlButtons.Location = New System.Drawing.Point(0, 0)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(200, 368)
        '
        'btnSoftKey
        '
        Me.btnSoftKey.Location = New System.Drawing.Point(45, 248)
        Me.btnSoftKey.Name = "btnSoftKey"
        Me.btnSoftKey.Size = New System.Drawing.Size(150, 32)
        Me.btnSoftKey.TabIndex = 7
        Me.btnSoftKey.Text = "소프트키 변경"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(5, 248)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 32)
        '
        'btnLcdDim
        '
        Me.btnLcdDim.Location = New System.Drawing.Point(45, 288)
        Me.btnLcdDim.Name = "btnLcdDim"
        Me.btnLcdDim.Size = New System.Drawing.Size(150, 32)
        Me.btnLcdDim.TabIndex = 8
        Me.btnLcdDim.Text = "화면 밝기 최저로"
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(5, 288)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(32, 32)
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(45, 328)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(150, 32)
        Me.Button7.TabIndex = 9
        Me.Button7.Text = "재생 중 벨소리 진동"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(5, 328)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(32, 32)
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(5, 208)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(32, 32)
        '
        'btnSDCard
        '
        Me.btnSDCard.Location = New System.Drawing.Point(45, 208)
        Me.btnSDCard.Name = "btnSDCard"
        Me.btnSDCard.Size = New System.Drawing.Size(150, 32)
        Me.btnSDCard.TabIndex = 6
        Me.btnSDCard.Text = "SD Card 이름 변경"
        '
        'btnCamPath
        '
        Me.btnCamPath.Location = New System.Drawing.Point(45, 8)
        Me.btnCamPath.Name = "btnCamPath"
        Me.btnCamPath.Size = New System.Drawing.Size(75, 32)
        Me.btnCamPath.TabIndex = 0
        Me.btnCamPath.Text = "저장경로"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(5, 168)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(5, 128)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(5, 88)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(5, 48)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(5, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        '
        'btnDataMsg
        '
        Me.btnDataMsg.Location = New System.Drawing.Point(45, 168)
        Me.btnDataMsg.Name = "btnDataMsg"
        Me.btnDataMsg.Size = New System.Drawing.Size(150, 32)
        Me.btnDataMsg.TabIndex = 5
        Me.btnDataMsg.Text = "데이터 알림 제거"
        '
        'btnSOS
        '
        Me.btnSOS.Location = New System.Drawing.Point(45, 128)
        Me.btnSOS.Name = "btnSOS"
        Me.btnSOS.Size = New System.Drawing.Size(150, 32)
        Me.btnSOS.TabIndex = 4
        Me.btnSOS.Text = "응급전화 변경"
        '
        'btnTouch
        '
        Me.btnTouch.Location = New System.Drawing.Point(45, 88)
        Me.btnTouch.Name = "btnTouch"
        Me.btnTouch.Size = New System.Drawing.Size(150, 32)
        Me.btnTouch.TabIndex = 3
        Me.btnTouch.Text = "터치 감도 설정"
        '
        'btnBattNo
        '
        Me.btnBattNo.Location = New System.Drawing.Point(45, 48)
        Me.btnBattNo.Name = "btnBattNo"
        Me.btnBattNo.Size = New System.Drawing.Size(150, 32)
        Me.btnBattNo.TabIndex = 2
        Me.btnBattNo.Text = "배터리 경고 제거"
        '
        'btnCamMute
        '
        Me.btnCamMute.Location = New System.Drawing.Point(120, 8)
        Me.btnCamMute.Name = "btnCamMute"
        Me.btnCamMute.Size = New System.Drawing.Size(75, 32)
        Me.btnCamMute.TabIndex = 1
        Me.btnCamMute.Text = "무음패치"
        '
        'pnlBattNo
        '
        Me.pnlBattNo.Controls.Add(Me.btnBattNoCancel)
        Me.pnlBattNo.Controls.Add(Me.btnBattNoOK)
        Me.pnlBattNo.Controls.Add(Me.OptBattNoD)
        Me.pnlBattNo.Controls.Add(Me.OptBattNoA)
        Me.pnlBattNo.Controls.Add(Me.Label5)
        Me.pnlBattNo.Location = New System.Drawing.Point(200, 248)
        Me.pnlBattNo.Name = "pnlBattNo"
        Me.pnlBattNo.Size = New System.Drawing.Size(240, 240)
        '
        'btnBattNoCancel
        '
        Me.btnBattNoCancel.Location = New System.Drawing.Point(143, 104)
        Me.btnBattNoCancel.Name = "btnBattNoCancel"
        Me.btnBattNoCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnBattNoCancel.TabIndex = 15
        Me.btnBattNoCancel.Text = "취소"
        '
        'btnBattNoOK
        '
        Me.btnBattNoOK.Location = New System.Drawing.Point(58, 104)
        Me.btnBattNoOK.Name = "btnBattNoOK"
        Me.btnBattNoOK.Size = New System.Drawing.Size(80, 24)
        Me.btnBattNoOK.TabIndex = 14
        Me.btnBattNoOK.Text = "확인"
        '
        'OptBattNoD
        '
        Me.OptBattNoD.Location = New System.Drawing.Point(123, 56)
        Me.OptBattNoD.Name = "OptBattNoD"
        Me.OptBattNoD.Size = New System.Drawing.Size(105, 24)
        Me.OptBattNoD.TabIndex = 13
        Me.OptBattNoD.Text = "비활성화"
        '
        'OptBattNoA
        '
        Me.OptBattNoA.Location = New System.Drawing.Point(13, 56)
        Me.OptBattNoA.Name = "OptBattNoA"
        Me.OptBattNoA.Size = New System.Drawing.Size(105, 24)
        Me.OptBattNoA.TabIndex = 12
        Me.OptBattNoA.Text = "활성화"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Location = New System.Drawing.Point(13, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(195, 16)
        Me.Label5.Text = "배터리 경고 제거"
        '
        'pnlCamMute
        '
        Me.pnlCamMute.Controls.Add(Me.BtnCamMuteCancel)
        Me.pnlCamMute.Controls.Add(Me.btnCamMuteOK)
        Me.pnlCamMute.Controls.Add(Me.optCamMuteD)
        Me.pnlCamMute.Controls.Add(Me.optCamMuteA)
        Me.pnlCamMute.Controls.Add(Me.Label4)
        Me.pnlCamMute.Location = New System.Drawing.Point(200, 248)
        Me.pnlCamMute.Name = "pnlCamMute"
        Me.pnlCamMute.Size = New System.Drawing.Size(240, 240)
        '
        'BtnCamMuteCancel
        '
        Me.BtnCamMuteCancel.Location = New System.Drawing.Point(145, 104)
        Me.BtnCamMuteCancel.Name = "BtnCamMuteCancel"
        Me.BtnCamMuteCancel.Size = New System.Drawing.Size(80, 24)
        Me.BtnCamMuteCancel.TabIndex = 19
        Me.BtnCamMuteCancel.Text = "취소"
        '
        'btnCamMuteOK
        '
        Me.btnCamMuteOK.Location = New System.Drawing.Point(60, 104)
        Me.btnCamMuteOK.Name = "btnCamMuteOK"
        Me.btnCamMuteOK.Size = New System.Drawing.Size(80, 24)
        Me.btnCamMuteOK.TabIndex = 18
        Me.btnCamMuteOK.Text = "확인"
        '
        'optCamMuteD
        '
        Me.optCamMuteD.Location = New System.Drawing.Point(125, 56)
        Me.optCamMuteD.Name = "optCamMuteD"
        Me.optCamMuteD.Size = New System.Drawing.Size(105, 24)
        Me.optCamMuteD.TabIndex = 17
        Me.optCamMuteD.Text = "비활성화"
        '
        'optCamMuteA
        '
        Me.optCamMuteA.Location = New System.Drawing.Point(15, 56)
        Me.optCamMuteA.Name = "optCamMuteA"
        Me.optCamMuteA.Size = New System.Drawing.Size(105, 24)
        Me.optCamMuteA.TabIndex = 16
        Me.optCamMuteA.Text = "활성화"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label4.Location = New System.Drawing.Point(15, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(195, 16)
        Me.Label4.Text = "카메라 무음 활성화 여부"
        '
        'pnlTouch
        '
        Me.pnlTouch.Controls.Add(Me.Label8)
        Me.pnlTouch.Controls.Add(Me.Label7)
        Me.pnlTouch.Controls.Add(Me.trkTouch)
        Me.pnlTouch.Controls.Add(Me.btnTouchCancel)
        Me.pnlTouch.Controls.Add(Me.btnTouchOK)
        Me.pnlTouch.Controls.Add(Me.Label6)
        Me.pnlTouch.Location = New System.Drawing.Point(200, 248)
        Me.pnlTouch.Name = "pnlTouch"
        Me.pnlTouch.Size = New System.Drawing.Size(240, 240)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(150, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 16)
        Me.Label8.Text = "(둔감) 63"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(20, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 16)
        Me.Label7.Text = "0 (민감)"
        '
        'trkTouch
        '
        Me.trkTouch.Location = New System.Drawing.Point(15, 40)
        Me.trkTouch.Maximum = 63
        Me.trkTouch.Name = "trkTouch"
        Me.trkTouch.Size = New System.Drawing.Size(210, 32)
        Me.trkTouch.TabIndex = 50
        Me.trkTouch.TickFrequency = 4
        '
        'btnTouchCancel
        '
        Me.btnTouchCancel.Location = New System.Drawing.Point(145, 104)
        Me.btnTouchCancel.Name = "btnTouchCancel"
        Me.btnTouchCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnTouchCancel.TabIndex = 52
        Me.btnTouchCancel.Text = "취소"
        '
        'btnTouchOK
        '
        Me.btnTouchOK.Location = New System.Drawing.Point(60, 104)
        Me.btnTouchOK.Name = "btnTouchOK"
        Me.btnTouchOK.Size = New System.Drawing.Size(80, 24)
        Me.btnTouchOK.TabIndex = 51
        Me.btnTouchOK.Text = "확인"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label6.Location = New System.Drawing.Point(15, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(195, 16)
        Me.Label6.Text = "터치 감도 설정"
        '
        'pnlCamPath
        '
        Me.pnlCamPath.Controls.Add(Me.btnCamPathCancel)
        Me.pnlCamPath.Controls.Add(Me.btnCamPathOK)
        Me.pnlCamPath.Controls.Add(Me.Label3)
        Me.pnlCamPath.Controls.Add(Me.txtMovPath)
        Me.pnlCamPath.Controls.Add(Me.txtPicPath)
        Me.pnlCamPath.Controls.Add(Me.Label2)
        Me.pnlCamPath.Location = New System.Drawing.Point(200, 248)
        Me.pnlCamPath.Name = "pnlCamPath"
        Me.pnlCamPath.Size = New System.Drawing.Size(240, 240)
        '
        'btnCamPathCancel
        '
        Me.btnCamPathCancel.Location = New System.Drawing.Point(145, 104)
        Me.btnCamPathCancel.Name = "btnCamPathCancel"
        Me.btnCamPathCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCamPathCancel.TabIndex = 23
        Me.btnCamPathCancel.Text = "취소"
        '
        'btnCamPathOK
        '
        Me.btnCamPathOK.Location = New System.Drawing.Point(60, 104)
        Me.btnCamPathOK.Name = "btnCamPathOK"
        Me.btnCamPathOK.Size = New System.Drawing.Size(80, 24)
        Me.btnCamPathOK.TabIndex = 22
        Me.btnCamPathOK.Text = "확인"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3.Location = New System.Drawing.Point(15, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 16)
        Me.Label3.Text = "동영상 저장 경로"
        '
        'txtMovPath
        '
        Me.txtMovPath.Location = New System.Drawing.Point(15, 76)
        Me.txtMovPath.Name = "txtMovPath"
        Me.txtMovPath.Size = New System.Drawing.Size(210, 21)
        Me.txtMovPath.TabIndex = 21
        '
        'txtPicPath
        '
        Me.txtPicPath.Location = New System.Drawing.Point(15, 32)
        Me.txtPicPath.Name = "txtPicPath"
        Me.txtPicPath.Size = New System.Drawing.Size(210, 21)
        Me.txtPicPath.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.Location = New System.Drawing.Point(15, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 16)
        Me.Label2.Text = "사진 저장 경로"
        '
        'pnlSOS
        '
        Me.pnlSOS.Controls.Add(Me.btnSOSFormat)
        Me.pnlSOS.Controls.Add(Me.btnSOSOK)
        Me.pnlSOS.Controls.Add(Me.btnSOSDel)
        Me.pnlSOS.Controls.Add(Me.txtName)
        Me.pnlSOS.Controls.Add(Me.txtNum)
        Me.pnlSOS.Controls.Add(Me.Label11)
        Me.pnlSOS.Controls.Add(Me.Label9)
        Me.pnlSOS.Controls.Add(Me.cmbName)
        Me.pnlSOS.Controls.Add(Me.btnSOSCancel)
        Me.pnlSOS.Controls.Add(Me.btnSOSAdd)
        Me.pnlSOS.Controls.Add(Me.Label10)
        Me.pnlSOS.Location = New System.Drawing.Point(200, 248)
        Me.pnlSOS.Name = "pnlSOS"
        Me.pnlSOS.Size = New System.Drawing.Size(240, 240)
        '
        'btnSOSFormat
        '
        Me.btnSOSFormat.Location = New System.Drawing.Point(15, 192)
        Me.btnSOSFormat.Name = "btnSOSFormat"
        Me.btnSOSFormat.Size = New System.Drawing.Size(210, 40)
        Me.btnSOSFormat.TabIndex = 49
        Me.btnSOSFormat.Text = "초기화"
        '
        'btnSOSOK
        '
        Me.btnSOSOK.Location = New System.Drawing.Point(120, 104)
        Me.btnSOSOK.Name = "btnSOSOK"
        Me.btnSOSOK.Size = New System.Drawing.Size(50, 24)
        Me.btnSOSOK.TabIndex = 47
        Me.btnSOSOK.Text = "확인"
        '
        'btnSOSDel
        '
        Me.btnSOSDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSOSDel.ForeColor = System.Drawing.Color.White
        Me.btnSOSDel.Location = New System.Drawing.Point(200, 36)
        Me.btnSOSDel.Name = "btnSOSDel"
        Me.btnSOSDel.Size = New System.Drawing.Size(25, 22)
        Me.btnSOSDel.TabIndex = 43
        Me.btnSOSDel.Text = "X"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(15, 80)
        Me.txtName.MaxLength = 8
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(110, 21)
        Me.txtName.TabIndex = 44
        Me.txtName.Text = "일이삼사오육칠팔"
        '
        'txtNum
        '
        Me.txtNum.Location = New System.Drawing.Point(130, 80)
        Me.txtNum.MaxLength = 12
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(95, 21)
        Me.txtNum.TabIndex = 45
        Me.txtNum.Text = "123456789012"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(130, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.Text = "번호"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(15, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 16)
        Me.Label9.Text = "이름"
        '
        'cmbName
        '
        Me.cmbName.Location = New System.Drawing.Point(15, 36)
        Me.cmbName.Name = "cmbName"
        Me.cmbName.Size = New System.Drawing.Size(180, 22)
        Me.cmbName.TabIndex = 42
        '
        'btnSOSCancel
        '
        Me.btnSOSCancel.Location = New System.Drawing.Point(175, 104)
        Me.btnSOSCancel.Name = "btnSOSCancel"
        Me.btnSOSCancel.Size = New System.Drawing.Size(50, 24)
        Me.btnSOSCancel.TabIndex = 48
        Me.btnSOSCancel.Text = "취소"
        '
        'btnSOSAdd
        '
        Me.btnSOSAdd.Location = New System.Drawing.Point(15, 104)
        Me.btnSOSAdd.Name = "btnSOSAdd"
        Me.btnSOSAdd.Size = New System.Drawing.Size(100, 24)
        Me.btnSOSAdd.TabIndex = 46
        Me.btnSOSAdd.Text = "적용"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label10.Location = New System.Drawing.Point(15, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(170, 16)
        Me.Label10.Text = "응급전화 변경"
        '
        'pnlDataMsg
        '
        Me.pnlDataMsg.Controls.Add(Me.btnDataMsgCancel)
        Me.pnlDataMsg.Controls.Add(Me.btnDataMsgOK)
        Me.pnlDataMsg.Controls.Add(Me.optDataMsgD)
        Me.pnlDataMsg.Controls.Add(Me.optDataMsgA)
        Me.pnlDataMsg.Controls.Add(Me.Label12)
        Me.pnlDataMsg.Location = New System.Drawing.Point(200, 248)
        Me.pnlDataMsg.Name = "pnlDataMsg"
        Me.pnlDataMsg.Size = New System.Drawing.Size(240, 240)
        '
        'btnDataMsgCancel
        '
        Me.btnDataMsgCancel.Location = New System.Drawing.Point(145, 104)
        Me.btnDataMsgCancel.Name = "btnDataMsgCancel"
        Me.btnDataMsgCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnDataMsgCancel.TabIndex = 28
        Me.btnDataMsgCancel.Text = "취소"
        '
        'btnDataMsgOK
        '
        Me.btnDataMsgOK.Location = New System.Drawing.Point(60, 104)
        Me.btnDataMsgOK.Name = "btnDataMsgOK"
        Me.btnDataMsgOK.Size = New System.Drawing.Size(80, 24)
        Me.btnDataMsgOK.TabIndex = 27
        Me.btnDataMsgOK.Text = "확인"
        '
        'optDataMsgD
        '
        Me.optDataMsgD.Location = New System.Drawing.Point(125, 56)
        Me.optDataMsgD.Name = "optDataMsgD"
        Me.optDataMsgD.Size = New System.Drawing.Size(105, 24)
        Me.optDataMsgD.TabIndex = 26
        Me.optDataMsgD.Text = "비활성화"
        '
        'optDataMsgA
        '
        Me.optDataMsgA.Location = New System.Drawing.Point(15, 56)
        Me.optDataMsgA.Name = "optDataMsgA"
        Me.optDataMsgA.Size = New System.Drawing.Size(105, 24)
        Me.optDataMsgA.TabIndex = 25
        Me.optDataMsgA.Text = "활성화"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label12.Location = New System.Drawing.Point(15, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(195, 16)
        Me.Label12.Text = "데이터 알림 제거"
        '
        'pnlSDCard
        '
        Me.pnlSDCard.Controls.Add(Me.txtSDCard)
        Me.pnlSDCard.Controls.Add(Me.btnSDCardCancel)
        Me.pnlSDCard.Controls.Add(Me.btnSDCardOK)
        Me.pnlSDCard.Controls.Add(Me.Label13)
        Me.pnlSDCard.Location = New System.Drawing.Point(200, 248)
        Me.pnlSDCard.Name = "pnlSDCard"
        Me.pnlSDCard.Size = New System.Drawing.Size(240, 240)
        '
        'txtSDCard
        '
        Me.txtSDCard.Location = New System.Drawing.Point(15, 56)
        Me.txtSDCard.Name = "txtSDCard"
        Me.txtSDCard.Size = New System.Drawing.Size(210, 21)
        Me.txtSDCard.TabIndex = 33
        '
        'btnSDCardCancel
        '
        Me.btnSDCardCancel.Location = New System.Drawing.Point(145, 104)
        Me.btnSDCardCancel.Name = "btnSDCardCancel"
        Me.btnSDCardCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnSDCardCancel.TabIndex = 35
        Me.btnSDCardCancel.Text = "취소"
        '
        'btnSDCardOK
        '
        Me.btnSDCardOK.Location = New System.Drawing.Point(60, 104)
        Me.btnSDCardOK.Name = "btnSDCardOK"
        Me.btnSDCardOK.Size = New System.Drawing.Size(80, 24)
        Me.btnSDCardOK.TabIndex = 34
        Me.btnSDCardOK.Text = "확인"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label13.Location = New System.Drawing.Point(15, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(195, 16)
        Me.Label13.Text = "SD Card 이름 변경"
        '
        'pnlSoftKey
        '
        Me.pnlSoftKey.Controls.Add(Me.btnSoftKeyAdd)
        Me.pnlSoftKey.Controls.Add(Me.cmbSoftKey)
        Me.pnlSoftKey.Controls.Add(Me.Label16)
        Me.pnlSoftKey.Controls.Add(Me.Label15)
        Me.pnlSoftKey.Controls.Add(Me.txtSoftKeyName)
        Me.pnlSoftKey.Controls.Add(Me.txtSoftKeyPath)
        Me.pnlSoftKey.Controls.Add(Me.btnSoftKeyCancel)
        Me.pnlSoftKey.Controls.Add(Me.btnSoftKeyOK)
        Me.pnlSoftKey.Controls.Add(Me.Label14)
        Me.pnlSoftKey.Location = New System.Drawing.Point(200, 248)
        Me.pnlSoftKey.Name = "pnlSoftKey"
        Me.pnlSoftKey.Size = New System.Drawing.Size(240, 240)
        '
        'btnSoftKeyAdd
        '
        Me.btnSoftKeyAdd.Location = New System.Drawing.Point(15, 104)
        Me.btnSoftKeyAdd.Name = "btnSoftKeyAdd"
        Me.btnSoftKeyAdd.Size = New System.Drawing.Size(65, 24)
        Me.btnSoftKeyAdd.TabIndex = 39
        Me.btnSoftKeyAdd.Text = "적용"
        '
        'cmbSoftKey
        '
        Me.cmbSoftKey.Location = New System.Drawing.Point(15, 36)
        Me.cmbSoftKey.Name = "cmbSoftKey"
        Me.cmbSoftKey.Size = New System.Drawing.Size(210, 22)
        Me.cmbSoftKey.TabIndex = 36
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(80, 60)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(155, 16)
        Me.Label16.Text = "실행파일 경로"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(15, 60)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 16)
        Me.Label15.Text = "이름"
        '
        'txtSoftKeyName
        '
        Me.txtSoftKeyName.Location = New System.Drawing.Point(15, 76)
        Me.txtSoftKeyName.MaxLength = 8
        Me.txtSoftKeyName.Name = "txtSoftKeyName"
        Me.txtSoftKeyName.Size = New System.Drawing.Size(60, 21)
        Me.txtSoftKeyName.TabIndex = 37
        '
        'txtSoftKeyPath
        '
        Me.txtSoftKeyPath.Location = New System.Drawing.Point(80, 76)
        Me.txtSoftKeyPath.Name = "txtSoftKeyPath"
        Me.txtSoftKeyPath.Size = New System.Drawing.Size(145, 21)
        Me.txtSoftKeyPath.TabIndex = 38
        '
        'btnSoftKeyCancel
        '
        Me.btnSoftKeyCancel.Location = New System.Drawing.Point(160, 104)
        Me.btnSoftKeyCancel.Name = "btnSoftKeyCancel"
        Me.btnSoftKeyCancel.Size = New System.Drawing.Size(65, 24)
        Me.btnSoftKeyCancel.TabIndex = 41
        Me.btnSoftKeyCancel.Text = "취소"
        '
        'btnSoftKeyOK
        '
        Me.btnSoftKeyOK.Location = New System.Drawing.Point(90, 104)
        Me.btnSoftKeyOK.Name = "btnSoftKeyOK"
        Me.btnSoftKeyOK.Size = New System.Drawing.Size(65, 24)
        Me.btnSoftKeyOK.TabIndex = 40
        Me.btnSoftKeyOK.Text = "확인"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label14.Location = New System.Drawing.Point(15, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(195, 16)
        Me.Label14.Text = "소프트키 변경"
        '
        'pnlLcdDim
        '
        Me.pnlLcdDim.Controls.Add(Me.btnLcdDimCancel)
        Me.pnlLcdDim.Controls.Add(Me.btnLcdDimOK)
        Me.pnlLcdDim.Controls.Add(Me.optLcdDimD)
        Me.pnlLcdDim.Controls.Add(Me.optLcdDimA)
        Me.pnlLcdDim.Controls.Add(Me.Label17)
        Me.pnlLcdDim.Location = New System.Drawing.Point(200, 248)
        Me.pnlLcdDim.Name = "pnlLcdDim"
        Me.pnlLcdDim.Size = New System.Drawing.Size(240, 240)
        '
        'btnLcdDimCancel
        '
        Me.btnLcdDimCancel.Location = New System.Drawing.Point(145, 104)
        Me.btnLcdDimCancel.Name = "btnLcdDimCancel"
        Me.btnLcdDimCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnLcdDimCancel.TabIndex = 32
        Me.btnLcdDimCancel.Text = "취소"
        '
        'btnLcdDimOK
        '
        Me.btnLcdDimOK.Location = New System.Drawing.Point(60, 104)
        Me.btnLcdDimOK.Name = "btnLcdDimOK"
        Me.btnLcdDimOK.Size = New System.Drawing.Size(80, 24)
        Me.btnLcdDimOK.TabIndex = 31
        Me.btnLcdDimOK.Text = "확인"
        '
        'optLcdDimD
        '
        Me.optLcdDimD.Location = New System.Drawing.Point(125, 56)
        Me.optLcdDimD.Name = "optLcdDimD"
        Me.optLcdDimD.Size = New System.Drawing.Size(105, 24)
        Me.optLcdDimD.TabIndex = 30
        Me.optLcdDimD.Text = "비활성화"
        '
        'optLcdDimA
        '
        Me.optLcdDimA.Location = New System.Drawing.Point(15, 56)
        Me.optLcdDimA.Name = "optLcdDimA"
        Me.optLcdDimA.Size = New System.Drawing.Size(105, 24)
        Me.optLcdDimA.TabIndex = 29
        Me.optLcdDimA.Text = "활성화"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label17.Location = New System.Drawing.Point(15, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(195, 16)
        Me.Label17.Text = "화면 밝기 최저로"
        '
        'pnlAbout
        '
        Me.pnlAbout.Controls.Add(Me.btnAboutClose)
        Me.pnlAbout.Controls.Add(Me.TextBox1)
        Me.pnlAbout.Controls.Add(Me.Label18)
        Me.pnlAbout.Location = New System.Drawing.Point(200, 248)
        Me.pnlAbout.Name = "pnlAbout"
        Me.pnlAbout.Size = New System.Drawing.Size(240, 240)
        '
        'btnAboutClose
        '
        Me.btnAboutClose.Location = New System.Drawing.Point(155, 208)
        Me.btnAboutClose.Name = "btnAboutClose"
        Me.btnAboutClose.Size = New System.Drawing.Size(75, 24)
        Me.btnAboutClose.TabIndex = 11
        Me.btnAboutClose.Text = "Close"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox1.Location = New System.Drawing.Point(15, 40)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(215, 160)
        Me.TextBox1.TabIndex = 10
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label18.Location = New System.Drawing.Point(15, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(195, 16)
        Me.Label18.Text = "About M465X Tuner"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.pnlAbout)
        Me.Controls.Add(Me.pnlLcdDim)
        Me.Controls.Add(Me.pnlSoftKey)
        Me.Controls.Add(Me.pnlBattNo)
        Me.Controls.Add(Me.pnlSDCard)
        Me.Controls.Add(Me.pnlDataMsg)
        Me.Controls.Add(Me.pnlSOS)
        Me.Controls.Add(Me.pnlCamPath)
        Me.Controls.Add(Me.pnlTouch)
        Me.Controls.Add(Me.pnlCamMute)
        Me.Controls.Add(Me.pnlContents)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "Form1"
        Me.Text = "M465X Tuner v0.1 Beta"
        Me.pnlContents.ResumeLayout(False)
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlBattNo.ResumeLayout(False)
        Me.pnlCamMute.ResumeLayout(False)
        Me.pnlTouch.ResumeLayout(False)
        Me.pnlCamPath.ResumeLayout(False)
        Me.pnlSOS.ResumeLayout(False)
        Me.pnlDataMsg.ResumeLayout(False)
        Me.pnlSDCard.ResumeLayout(False)
        Me.pnlSoftKey.ResumeLayout(False)
        Me.pnlLcdDim.ResumeLayout(False)
        Me.pnlAbout.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlContents As System.Windows.Forms.Panel
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSDCard As System.Windows.Forms.Button
    Friend WithEvents btnCamPath As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnDataMsg As System.Windows.Forms.Button
    Friend WithEvents btnSOS As System.Windows.Forms.Button
    Friend WithEvents btnTouch As System.Windows.Forms.Button
    Friend WithEvents btnBattNo As System.Windows.Forms.Button
    Friend WithEvents btnCamMute As System.Windows.Forms.Button
    Friend WithEvents picScroll As System.Windows.Forms.PictureBox
    Friend WithEvents pnlBattNo As System.Windows.Forms.Panel
    Friend WithEvents btnBattNoCancel As System.Windows.Forms.Button
    Friend WithEvents btnBattNoOK As System.Windows.Forms.Button
    Friend WithEvents OptBattNoD As System.Windows.Forms.RadioButton
    Friend WithEvents OptBattNoA As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlCamMute As System.Windows.Forms.Panel
    Friend WithEvents BtnCamMuteCancel As System.Windows.Forms.Button
    Friend WithEvents btnCamMuteOK As System.Windows.Forms.Button
    Friend WithEvents optCamMuteD As System.Windows.Forms.RadioButton
    Friend WithEvents optCamMuteA As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlTouch As System.Windows.Forms.Panel
    Friend WithEvents trkTouch As System.Windows.Forms.TrackBar
    Friend WithEvents btnTouchCancel As System.Windows.Forms.Button
    Friend WithEvents btnTouchOK As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnlCamPath As System.Windows.Forms.Panel
    Friend WithEvents btnCamPathCancel As System.Windows.Forms.Button
    Friend WithEvents btnCamPathOK As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMovPath As System.Windows.Forms.TextBox
    Friend WithEvents txtPicPath As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlSOS As System.Windows.Forms.Panel
    Friend WithEvents cmbName As System.Windows.Forms.ComboBox
    Friend WithEvents btnSOSCancel As System.Windows.Forms.Button
    Friend WithEvents btnSOSAdd As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtNum As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnSOSDel As System.Windows.Forms.Button
    Friend WithEvents btnSOSOK As System.Windows.Forms.Button
    Friend WithEvents btnSOSFormat As System.Windows.Forms.Button
    Friend WithEvents pnlDataMsg As System.Windows.Forms.Panel
    Friend WithEvents btnDataMsgCancel As System.Windows.Forms.Button
    Friend WithEvents btnDataMsgOK As System.Windows.Forms.Button
    Friend WithEvents optDataMsgD As System.Windows.Forms.RadioButton
    Friend WithEvents optDataMsgA As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnLcdDim As System.Windows.Forms.Button
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSoftKey As System.Windows.Forms.Button
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlSDCard As System.Windows.Forms.Panel
    Friend WithEvents btnSDCardCancel As System.Windows.Forms.Button
    Friend WithEvents btnSDCardOK As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtSDCard As System.Windows.Forms.TextBox
    Friend WithEvents pnlSoftKey As System.Windows.Forms.Panel
    Friend WithEvents cmbSoftKey As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSoftKeyName As System.Windows.Forms.TextBox
    Friend WithEvents txtSoftKeyPath As System.Windows.Forms.TextBox
    Friend WithEvents btnSoftKeyCancel As System.Windows.Forms.Button
    Friend WithEvents btnSoftKeyOK As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnSoftKeyAdd As System.Windows.Forms.Button
    Friend WithEvents pnlLcdDim As System.Windows.Forms.Panel
    Friend WithEvents btnLcdDimCancel As System.Windows.Forms.Button
    Friend WithEvents btnLcdDimOK As System.Windows.Forms.Button
    Friend WithEvents optLcdDimD As System.Windows.Forms.RadioButton
    Friend WithEvents optLcdDimA As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents pnlAbout As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnAboutClose As System.Windows.Forms.Button

End Class
