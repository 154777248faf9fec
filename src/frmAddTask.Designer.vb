<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddTask
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddTask))
        Me.pnlTime = New System.Windows.Forms.Panel()
        Me.mtbTime = New System.Windows.Forms.MaskedTextBox()
        Me.lblTimeChoose = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.lblChooseTheTime = New System.Windows.Forms.Label()
        Me.lblType = New System.Windows.Forms.Label()
        Me.lblChooseTime = New System.Windows.Forms.Label()
        Me.pnlAction = New System.Windows.Forms.Panel()
        Me.pnlAction3 = New System.Windows.Forms.Panel()
        Me.lblMessageBody = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.rdbMessageBox = New System.Windows.Forms.RadioButton()
        Me.rdbBalloon = New System.Windows.Forms.RadioButton()
        Me.lblMessageType = New System.Windows.Forms.Label()
        Me.pnlAction1 = New System.Windows.Forms.Panel()
        Me.cmdRunBrowse = New System.Windows.Forms.Button()
        Me.lblCommands = New System.Windows.Forms.Label()
        Me.txtCommands = New System.Windows.Forms.TextBox()
        Me.pnlAction4 = New System.Windows.Forms.Panel()
        Me.lblSecond = New System.Windows.Forms.Label()
        Me.btnSecondBrowse = New System.Windows.Forms.Button()
        Me.txtSecond = New System.Windows.Forms.TextBox()
        Me.btnFirstBrowse = New System.Windows.Forms.Button()
        Me.txtFirst = New System.Windows.Forms.TextBox()
        Me.lblFirst = New System.Windows.Forms.Label()
        Me.rdbRename = New System.Windows.Forms.RadioButton()
        Me.rdbDelete = New System.Windows.Forms.RadioButton()
        Me.rdbCopy = New System.Windows.Forms.RadioButton()
        Me.lblChooseAction = New System.Windows.Forms.Label()
        Me.pnlAction2 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.lblProcess = New System.Windows.Forms.Label()
        Me.cmbProcessList = New System.Windows.Forms.ComboBox()
        Me.cmbTaskType = New System.Windows.Forms.ComboBox()
        Me.lblChooseActionTitle = New System.Windows.Forms.Label()
        Me.lblTypeAction = New System.Windows.Forms.Label()
        Me.lblActionTitle = New System.Windows.Forms.Label()
        Me.pnlAction0 = New System.Windows.Forms.Panel()
        Me.cmbActionType = New System.Windows.Forms.ComboBox()
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.nudAutoConfirm = New System.Windows.Forms.NumericUpDown()
        Me.chkAutoConfirm = New System.Windows.Forms.CheckBox()
        Me.txtConfirmMessage = New System.Windows.Forms.TextBox()
        Me.chkConfirm = New System.Windows.Forms.CheckBox()
        Me.btnSoundBrowse = New System.Windows.Forms.Button()
        Me.txtSound = New System.Windows.Forms.TextBox()
        Me.cmbSound = New System.Windows.Forms.ComboBox()
        Me.chkOneTime = New System.Windows.Forms.CheckBox()
        Me.chkEnabled = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblSound = New System.Windows.Forms.Label()
        Me.lblOptionsTitle = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblAction = New System.Windows.Forms.Label()
        Me.lblOptions = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.erpError = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ofdOpen = New System.Windows.Forms.OpenFileDialog()
        Me.sfdSave = New System.Windows.Forms.SaveFileDialog()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.picArrow2 = New System.Windows.Forms.PictureBox()
        Me.picArrow1 = New System.Windows.Forms.PictureBox()
        Me.picTitle = New System.Windows.Forms.PictureBox()
        Me.pnlTime.SuspendLayout()
        Me.pnlAction.SuspendLayout()
        Me.pnlAction3.SuspendLayout()
        Me.pnlAction1.SuspendLayout()
        Me.pnlAction4.SuspendLayout()
        Me.pnlAction2.SuspendLayout()
        Me.pnlAction0.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        CType(Me.nudAutoConfirm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.erpError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picArrow2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picArrow1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTime
        '
        Me.pnlTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTime.Controls.Add(Me.mtbTime)
        Me.pnlTime.Controls.Add(Me.lblTimeChoose)
        Me.pnlTime.Controls.Add(Me.lblDate)
        Me.pnlTime.Controls.Add(Me.dtpDate)
        Me.pnlTime.Controls.Add(Me.cmbType)
        Me.pnlTime.Controls.Add(Me.lblChooseTheTime)
        Me.pnlTime.Controls.Add(Me.lblType)
        Me.pnlTime.Controls.Add(Me.lblChooseTime)
        Me.pnlTime.Location = New System.Drawing.Point(12, 69)
        Me.pnlTime.Name = "pnlTime"
        Me.pnlTime.Size = New System.Drawing.Size(543, 267)
        Me.pnlTime.TabIndex = 0
        '
        'mtbTime
        '
        Me.mtbTime.Location = New System.Drawing.Point(15, 172)
        Me.mtbTime.Mask = "00:00"
        Me.mtbTime.Name = "mtbTime"
        Me.mtbTime.Size = New System.Drawing.Size(205, 21)
        Me.mtbTime.TabIndex = 7
        Me.mtbTime.ValidatingType = GetType(Date)
        '
        'lblTimeChoose
        '
        Me.lblTimeChoose.AutoSize = True
        Me.lblTimeChoose.Location = New System.Drawing.Point(12, 156)
        Me.lblTimeChoose.Name = "lblTimeChoose"
        Me.lblTimeChoose.Size = New System.Drawing.Size(43, 13)
        Me.lblTimeChoose.TabIndex = 6
        Me.lblTimeChoose.Text = "Zaman:"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(12, 106)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(35, 13)
        Me.lblDate.TabIndex = 5
        Me.lblDate.Text = "Tarih:"
        '
        'dtpDate
        '
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(15, 122)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(172, 21)
        Me.dtpDate.TabIndex = 4
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {"Tarih ve Zaman", "Sadece Tarih", "Hergün", "Bir Sonraki Oturumda"})
        Me.cmbType.Location = New System.Drawing.Point(15, 70)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(206, 21)
        Me.cmbType.TabIndex = 3
        '
        'lblChooseTheTime
        '
        Me.lblChooseTheTime.AutoSize = True
        Me.lblChooseTheTime.Location = New System.Drawing.Point(12, 25)
        Me.lblChooseTheTime.Name = "lblChooseTheTime"
        Me.lblChooseTheTime.Size = New System.Drawing.Size(155, 13)
        Me.lblChooseTheTime.TabIndex = 2
        Me.lblChooseTheTime.Text = "Lütfen Görev ve Zaman Seçiniz"
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Location = New System.Drawing.Point(12, 54)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(65, 13)
        Me.lblType.TabIndex = 1
        Me.lblType.Text = "Format Seç:"
        '
        'lblChooseTime
        '
        Me.lblChooseTime.AutoSize = True
        Me.lblChooseTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblChooseTime.Location = New System.Drawing.Point(12, 12)
        Me.lblChooseTime.Name = "lblChooseTime"
        Me.lblChooseTime.Size = New System.Drawing.Size(72, 13)
        Me.lblChooseTime.TabIndex = 0
        Me.lblChooseTime.Text = "Zaman Seç:"
        '
        'pnlAction
        '
        Me.pnlAction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAction.Controls.Add(Me.pnlAction3)
        Me.pnlAction.Controls.Add(Me.pnlAction1)
        Me.pnlAction.Controls.Add(Me.pnlAction4)
        Me.pnlAction.Controls.Add(Me.pnlAction2)
        Me.pnlAction.Controls.Add(Me.cmbTaskType)
        Me.pnlAction.Controls.Add(Me.lblChooseActionTitle)
        Me.pnlAction.Controls.Add(Me.lblTypeAction)
        Me.pnlAction.Controls.Add(Me.lblActionTitle)
        Me.pnlAction.Controls.Add(Me.pnlAction0)
        Me.pnlAction.Location = New System.Drawing.Point(12, 69)
        Me.pnlAction.Name = "pnlAction"
        Me.pnlAction.Size = New System.Drawing.Size(543, 267)
        Me.pnlAction.TabIndex = 12
        Me.pnlAction.Visible = False
        '
        'pnlAction3
        '
        Me.pnlAction3.Controls.Add(Me.lblMessageBody)
        Me.pnlAction3.Controls.Add(Me.txtMessage)
        Me.pnlAction3.Controls.Add(Me.rdbMessageBox)
        Me.pnlAction3.Controls.Add(Me.rdbBalloon)
        Me.pnlAction3.Controls.Add(Me.lblMessageType)
        Me.pnlAction3.Location = New System.Drawing.Point(15, 97)
        Me.pnlAction3.Name = "pnlAction3"
        Me.pnlAction3.Size = New System.Drawing.Size(346, 188)
        Me.pnlAction3.TabIndex = 27
        '
        'lblMessageBody
        '
        Me.lblMessageBody.AutoSize = True
        Me.lblMessageBody.Location = New System.Drawing.Point(-1, 41)
        Me.lblMessageBody.Name = "lblMessageBody"
        Me.lblMessageBody.Size = New System.Drawing.Size(103, 13)
        Me.lblMessageBody.TabIndex = 21
        Me.lblMessageBody.Text = "Gösterilecek Mesaj :"
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(2, 57)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMessage.Size = New System.Drawing.Size(227, 103)
        Me.txtMessage.TabIndex = 20
        '
        'rdbMessageBox
        '
        Me.rdbMessageBox.AutoSize = True
        Me.rdbMessageBox.Location = New System.Drawing.Point(74, 19)
        Me.rdbMessageBox.Name = "rdbMessageBox"
        Me.rdbMessageBox.Size = New System.Drawing.Size(89, 17)
        Me.rdbMessageBox.TabIndex = 18
        Me.rdbMessageBox.Text = "Mesaj Kutusu"
        Me.rdbMessageBox.UseVisualStyleBackColor = True
        '
        'rdbBalloon
        '
        Me.rdbBalloon.AutoSize = True
        Me.rdbBalloon.Checked = True
        Me.rdbBalloon.Location = New System.Drawing.Point(1, 19)
        Me.rdbBalloon.Name = "rdbBalloon"
        Me.rdbBalloon.Size = New System.Drawing.Size(70, 17)
        Me.rdbBalloon.TabIndex = 17
        Me.rdbBalloon.TabStop = True
        Me.rdbBalloon.Text = "Balon Tipi"
        Me.rdbBalloon.UseVisualStyleBackColor = True
        '
        'lblMessageType
        '
        Me.lblMessageType.AutoSize = True
        Me.lblMessageType.Location = New System.Drawing.Point(-2, 0)
        Me.lblMessageType.Name = "lblMessageType"
        Me.lblMessageType.Size = New System.Drawing.Size(70, 13)
        Me.lblMessageType.TabIndex = 16
        Me.lblMessageType.Text = "Mesaj Göster"
        '
        'pnlAction1
        '
        Me.pnlAction1.Controls.Add(Me.cmdRunBrowse)
        Me.pnlAction1.Controls.Add(Me.lblCommands)
        Me.pnlAction1.Controls.Add(Me.txtCommands)
        Me.pnlAction1.Location = New System.Drawing.Point(15, 96)
        Me.pnlAction1.Name = "pnlAction1"
        Me.pnlAction1.Size = New System.Drawing.Size(288, 161)
        Me.pnlAction1.TabIndex = 19
        '
        'cmdRunBrowse
        '
        Me.cmdRunBrowse.Location = New System.Drawing.Point(0, 132)
        Me.cmdRunBrowse.Name = "cmdRunBrowse"
        Me.cmdRunBrowse.Size = New System.Drawing.Size(86, 23)
        Me.cmdRunBrowse.TabIndex = 13
        Me.cmdRunBrowse.Text = "Seç"
        Me.cmdRunBrowse.UseVisualStyleBackColor = True
        '
        'lblCommands
        '
        Me.lblCommands.AutoSize = True
        Me.lblCommands.Location = New System.Drawing.Point(-3, 0)
        Me.lblCommands.Name = "lblCommands"
        Me.lblCommands.Size = New System.Drawing.Size(175, 13)
        Me.lblCommands.TabIndex = 12
        Me.lblCommands.Text = "Çalıştırılacak Programın Klasör Yolu:"
        '
        'txtCommands
        '
        Me.txtCommands.Location = New System.Drawing.Point(0, 16)
        Me.txtCommands.Multiline = True
        Me.txtCommands.Name = "txtCommands"
        Me.txtCommands.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCommands.Size = New System.Drawing.Size(227, 111)
        Me.txtCommands.TabIndex = 11
        '
        'pnlAction4
        '
        Me.pnlAction4.Controls.Add(Me.lblSecond)
        Me.pnlAction4.Controls.Add(Me.btnSecondBrowse)
        Me.pnlAction4.Controls.Add(Me.txtSecond)
        Me.pnlAction4.Controls.Add(Me.btnFirstBrowse)
        Me.pnlAction4.Controls.Add(Me.txtFirst)
        Me.pnlAction4.Controls.Add(Me.lblFirst)
        Me.pnlAction4.Controls.Add(Me.rdbRename)
        Me.pnlAction4.Controls.Add(Me.rdbDelete)
        Me.pnlAction4.Controls.Add(Me.rdbCopy)
        Me.pnlAction4.Controls.Add(Me.lblChooseAction)
        Me.pnlAction4.Location = New System.Drawing.Point(15, 96)
        Me.pnlAction4.Name = "pnlAction4"
        Me.pnlAction4.Size = New System.Drawing.Size(444, 147)
        Me.pnlAction4.TabIndex = 25
        '
        'lblSecond
        '
        Me.lblSecond.AutoSize = True
        Me.lblSecond.Location = New System.Drawing.Point(3, 84)
        Me.lblSecond.Name = "lblSecond"
        Me.lblSecond.Size = New System.Drawing.Size(99, 13)
        Me.lblSecond.TabIndex = 36
        Me.lblSecond.Text = "Kopyalanacağı Yer:"
        '
        'btnSecondBrowse
        '
        Me.btnSecondBrowse.Location = New System.Drawing.Point(344, 97)
        Me.btnSecondBrowse.Name = "btnSecondBrowse"
        Me.btnSecondBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnSecondBrowse.TabIndex = 35
        Me.btnSecondBrowse.Text = "Seç..."
        Me.btnSecondBrowse.UseVisualStyleBackColor = True
        '
        'txtSecond
        '
        Me.txtSecond.Location = New System.Drawing.Point(6, 99)
        Me.txtSecond.Name = "txtSecond"
        Me.txtSecond.Size = New System.Drawing.Size(319, 21)
        Me.txtSecond.TabIndex = 34
        '
        'btnFirstBrowse
        '
        Me.btnFirstBrowse.Location = New System.Drawing.Point(344, 55)
        Me.btnFirstBrowse.Name = "btnFirstBrowse"
        Me.btnFirstBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnFirstBrowse.TabIndex = 33
        Me.btnFirstBrowse.Text = "Seç..."
        Me.btnFirstBrowse.UseVisualStyleBackColor = True
        '
        'txtFirst
        '
        Me.txtFirst.Location = New System.Drawing.Point(6, 57)
        Me.txtFirst.Name = "txtFirst"
        Me.txtFirst.Size = New System.Drawing.Size(319, 21)
        Me.txtFirst.TabIndex = 29
        '
        'lblFirst
        '
        Me.lblFirst.AutoSize = True
        Me.lblFirst.Location = New System.Drawing.Point(3, 41)
        Me.lblFirst.Name = "lblFirst"
        Me.lblFirst.Size = New System.Drawing.Size(113, 13)
        Me.lblFirst.TabIndex = 28
        Me.lblFirst.Text = "Kopyalanacak Dosya :"
        '
        'rdbRename
        '
        Me.rdbRename.AutoSize = True
        Me.rdbRename.Location = New System.Drawing.Point(74, 16)
        Me.rdbRename.Name = "rdbRename"
        Me.rdbRename.Size = New System.Drawing.Size(91, 17)
        Me.rdbRename.TabIndex = 27
        Me.rdbRename.Text = "İsmini Değiştir"
        Me.rdbRename.UseVisualStyleBackColor = True
        '
        'rdbDelete
        '
        Me.rdbDelete.AutoSize = True
        Me.rdbDelete.Location = New System.Drawing.Point(170, 16)
        Me.rdbDelete.Name = "rdbDelete"
        Me.rdbDelete.Size = New System.Drawing.Size(35, 17)
        Me.rdbDelete.TabIndex = 26
        Me.rdbDelete.Text = "Sil"
        Me.rdbDelete.UseVisualStyleBackColor = True
        '
        'rdbCopy
        '
        Me.rdbCopy.AutoSize = True
        Me.rdbCopy.Checked = True
        Me.rdbCopy.Location = New System.Drawing.Point(6, 16)
        Me.rdbCopy.Name = "rdbCopy"
        Me.rdbCopy.Size = New System.Drawing.Size(63, 17)
        Me.rdbCopy.TabIndex = 25
        Me.rdbCopy.TabStop = True
        Me.rdbCopy.Text = "Kopyala"
        Me.rdbCopy.UseVisualStyleBackColor = True
        '
        'lblChooseAction
        '
        Me.lblChooseAction.AutoSize = True
        Me.lblChooseAction.Location = New System.Drawing.Point(3, 0)
        Me.lblChooseAction.Name = "lblChooseAction"
        Me.lblChooseAction.Size = New System.Drawing.Size(64, 13)
        Me.lblChooseAction.TabIndex = 24
        Me.lblChooseAction.Text = "İşlem Seçin:"
        '
        'pnlAction2
        '
        Me.pnlAction2.Controls.Add(Me.btnRefresh)
        Me.pnlAction2.Controls.Add(Me.lblProcess)
        Me.pnlAction2.Controls.Add(Me.cmbProcessList)
        Me.pnlAction2.Location = New System.Drawing.Point(16, 97)
        Me.pnlAction2.Name = "pnlAction2"
        Me.pnlAction2.Size = New System.Drawing.Size(409, 139)
        Me.pnlAction2.TabIndex = 21
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(274, 29)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(126, 23)
        Me.btnRefresh.TabIndex = 15
        Me.btnRefresh.Text = "Sistem Listesini Yenile"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'lblProcess
        '
        Me.lblProcess.AutoSize = True
        Me.lblProcess.Location = New System.Drawing.Point(-3, 9)
        Me.lblProcess.Name = "lblProcess"
        Me.lblProcess.Size = New System.Drawing.Size(146, 13)
        Me.lblProcess.TabIndex = 14
        Me.lblProcess.Text = "Sistemde Çalışan Programlar:"
        '
        'cmbProcessList
        '
        Me.cmbProcessList.FormattingEnabled = True
        Me.cmbProcessList.Location = New System.Drawing.Point(0, 29)
        Me.cmbProcessList.Name = "cmbProcessList"
        Me.cmbProcessList.Size = New System.Drawing.Size(268, 21)
        Me.cmbProcessList.TabIndex = 13
        '
        'cmbTaskType
        '
        Me.cmbTaskType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTaskType.FormattingEnabled = True
        Me.cmbTaskType.Items.AddRange(New Object() {"Bilgisayar", "Program Çalıştır", "Sistemden Program Kapat", "Uyarı Mesajı Göster", "Dosya Kopyala - Sil -  İsmini Değiştir"})
        Me.cmbTaskType.Location = New System.Drawing.Point(15, 70)
        Me.cmbTaskType.Name = "cmbTaskType"
        Me.cmbTaskType.Size = New System.Drawing.Size(206, 21)
        Me.cmbTaskType.TabIndex = 3
        '
        'lblChooseActionTitle
        '
        Me.lblChooseActionTitle.AutoSize = True
        Me.lblChooseActionTitle.Location = New System.Drawing.Point(12, 25)
        Me.lblChooseActionTitle.Name = "lblChooseActionTitle"
        Me.lblChooseActionTitle.Size = New System.Drawing.Size(171, 13)
        Me.lblChooseActionTitle.TabIndex = 2
        Me.lblChooseActionTitle.Text = "Yapılmasını İstediğiniz Görevi Seçin"
        '
        'lblTypeAction
        '
        Me.lblTypeAction.AutoSize = True
        Me.lblTypeAction.Location = New System.Drawing.Point(12, 54)
        Me.lblTypeAction.Name = "lblTypeAction"
        Me.lblTypeAction.Size = New System.Drawing.Size(52, 13)
        Me.lblTypeAction.TabIndex = 1
        Me.lblTypeAction.Text = "Görevler:"
        '
        'lblActionTitle
        '
        Me.lblActionTitle.AutoSize = True
        Me.lblActionTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblActionTitle.Location = New System.Drawing.Point(12, 12)
        Me.lblActionTitle.Name = "lblActionTitle"
        Me.lblActionTitle.Size = New System.Drawing.Size(64, 13)
        Me.lblActionTitle.TabIndex = 0
        Me.lblActionTitle.Text = "Görev Tipi"
        '
        'pnlAction0
        '
        Me.pnlAction0.Controls.Add(Me.cmbActionType)
        Me.pnlAction0.Location = New System.Drawing.Point(15, 97)
        Me.pnlAction0.Name = "pnlAction0"
        Me.pnlAction0.Size = New System.Drawing.Size(239, 22)
        Me.pnlAction0.TabIndex = 26
        '
        'cmbActionType
        '
        Me.cmbActionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbActionType.FormattingEnabled = True
        Me.cmbActionType.Items.AddRange(New Object() {"Bilgisayarı Kapat", "Yeniden Başlat", "Oturumu Kapat"})
        Me.cmbActionType.Location = New System.Drawing.Point(0, 0)
        Me.cmbActionType.Name = "cmbActionType"
        Me.cmbActionType.Size = New System.Drawing.Size(206, 21)
        Me.cmbActionType.TabIndex = 7
        '
        'pnlOptions
        '
        Me.pnlOptions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOptions.Controls.Add(Me.btnPreview)
        Me.pnlOptions.Controls.Add(Me.txtName)
        Me.pnlOptions.Controls.Add(Me.lblName)
        Me.pnlOptions.Controls.Add(Me.nudAutoConfirm)
        Me.pnlOptions.Controls.Add(Me.chkAutoConfirm)
        Me.pnlOptions.Controls.Add(Me.txtConfirmMessage)
        Me.pnlOptions.Controls.Add(Me.chkConfirm)
        Me.pnlOptions.Controls.Add(Me.btnSoundBrowse)
        Me.pnlOptions.Controls.Add(Me.txtSound)
        Me.pnlOptions.Controls.Add(Me.cmbSound)
        Me.pnlOptions.Controls.Add(Me.chkOneTime)
        Me.pnlOptions.Controls.Add(Me.chkEnabled)
        Me.pnlOptions.Controls.Add(Me.Label6)
        Me.pnlOptions.Controls.Add(Me.lblSound)
        Me.pnlOptions.Controls.Add(Me.lblOptionsTitle)
        Me.pnlOptions.Location = New System.Drawing.Point(12, 69)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(543, 267)
        Me.pnlOptions.TabIndex = 13
        Me.pnlOptions.Visible = False
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(462, 109)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(66, 23)
        Me.btnPreview.TabIndex = 21
        Me.btnPreview.Text = "Görüntüle"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(11, 62)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(176, 21)
        Me.txtName.TabIndex = 20
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(11, 46)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(54, 13)
        Me.lblName.TabIndex = 19
        Me.lblName.Text = "Görev Adı"
        '
        'nudAutoConfirm
        '
        Me.nudAutoConfirm.Location = New System.Drawing.Point(33, 231)
        Me.nudAutoConfirm.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudAutoConfirm.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudAutoConfirm.Name = "nudAutoConfirm"
        Me.nudAutoConfirm.Size = New System.Drawing.Size(61, 21)
        Me.nudAutoConfirm.TabIndex = 18
        Me.nudAutoConfirm.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'chkAutoConfirm
        '
        Me.chkAutoConfirm.AutoSize = True
        Me.chkAutoConfirm.Location = New System.Drawing.Point(15, 213)
        Me.chkAutoConfirm.Name = "chkAutoConfirm"
        Me.chkAutoConfirm.Size = New System.Drawing.Size(162, 17)
        Me.chkAutoConfirm.TabIndex = 16
        Me.chkAutoConfirm.Text = "Otomatik Onayla ( Saniye ) :"
        Me.chkAutoConfirm.UseVisualStyleBackColor = True
        '
        'txtConfirmMessage
        '
        Me.txtConfirmMessage.Location = New System.Drawing.Point(33, 185)
        Me.txtConfirmMessage.Name = "txtConfirmMessage"
        Me.txtConfirmMessage.Size = New System.Drawing.Size(270, 21)
        Me.txtConfirmMessage.TabIndex = 15
        '
        'chkConfirm
        '
        Me.chkConfirm.AutoSize = True
        Me.chkConfirm.Location = New System.Drawing.Point(15, 167)
        Me.chkConfirm.Name = "chkConfirm"
        Me.chkConfirm.Size = New System.Drawing.Size(168, 17)
        Me.chkConfirm.TabIndex = 14
        Me.chkConfirm.Text = "Aktifleştir ( Onay Mesajı Girin)"
        Me.chkConfirm.UseVisualStyleBackColor = True
        '
        'btnSoundBrowse
        '
        Me.btnSoundBrowse.Location = New System.Drawing.Point(381, 109)
        Me.btnSoundBrowse.Name = "btnSoundBrowse"
        Me.btnSoundBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnSoundBrowse.TabIndex = 13
        Me.btnSoundBrowse.Text = "Seç..."
        Me.btnSoundBrowse.UseVisualStyleBackColor = True
        '
        'txtSound
        '
        Me.txtSound.Location = New System.Drawing.Point(142, 111)
        Me.txtSound.Name = "txtSound"
        Me.txtSound.Size = New System.Drawing.Size(233, 21)
        Me.txtSound.TabIndex = 12
        '
        'cmbSound
        '
        Me.cmbSound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSound.FormattingEnabled = True
        Me.cmbSound.Items.AddRange(New Object() {"Sessiz", "Ses #1", "Ses #2", "Ses #3", "Ses #4", "Kendin Dosyadan Seç..."})
        Me.cmbSound.Location = New System.Drawing.Point(15, 111)
        Me.cmbSound.Name = "cmbSound"
        Me.cmbSound.Size = New System.Drawing.Size(121, 21)
        Me.cmbSound.TabIndex = 11
        '
        'chkOneTime
        '
        Me.chkOneTime.AutoSize = True
        Me.chkOneTime.Location = New System.Drawing.Point(400, 28)
        Me.chkOneTime.Name = "chkOneTime"
        Me.chkOneTime.Size = New System.Drawing.Size(52, 17)
        Me.chkOneTime.TabIndex = 10
        Me.chkOneTime.Text = "Pasif "
        Me.chkOneTime.UseVisualStyleBackColor = True
        '
        'chkEnabled
        '
        Me.chkEnabled.AutoSize = True
        Me.chkEnabled.Checked = True
        Me.chkEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnabled.Location = New System.Drawing.Point(400, 8)
        Me.chkEnabled.Name = "chkEnabled"
        Me.chkEnabled.Size = New System.Drawing.Size(48, 17)
        Me.chkEnabled.TabIndex = 9
        Me.chkEnabled.Text = "Aktif"
        Me.chkEnabled.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(263, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Onay Mesajı ( görev çalıştığında dip not düşmek için ):"
        '
        'lblSound
        '
        Me.lblSound.AutoSize = True
        Me.lblSound.Location = New System.Drawing.Point(12, 95)
        Me.lblSound.Name = "lblSound"
        Me.lblSound.Size = New System.Drawing.Size(24, 13)
        Me.lblSound.TabIndex = 7
        Me.lblSound.Text = "Ses"
        '
        'lblOptionsTitle
        '
        Me.lblOptionsTitle.AutoSize = True
        Me.lblOptionsTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblOptionsTitle.Location = New System.Drawing.Point(12, 12)
        Me.lblOptionsTitle.Name = "lblOptionsTitle"
        Me.lblOptionsTitle.Size = New System.Drawing.Size(49, 13)
        Me.lblOptionsTitle.TabIndex = 0
        Me.lblOptionsTitle.Text = "Ayarlar"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.White
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(73, 14)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(136, 13)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Görev Ekleme Sihirbazı"
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.White
        Me.lblTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Gray
        Me.lblTime.Location = New System.Drawing.Point(73, 33)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(59, 13)
        Me.lblTime.TabIndex = 4
        Me.lblTime.Text = "Zaman Seç"
        '
        'lblAction
        '
        Me.lblAction.AutoSize = True
        Me.lblAction.BackColor = System.Drawing.Color.White
        Me.lblAction.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAction.Location = New System.Drawing.Point(160, 33)
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Size = New System.Drawing.Size(36, 13)
        Me.lblAction.TabIndex = 6
        Me.lblAction.Text = "Görev"
        '
        'lblOptions
        '
        Me.lblOptions.AutoSize = True
        Me.lblOptions.BackColor = System.Drawing.Color.White
        Me.lblOptions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblOptions.Location = New System.Drawing.Point(235, 33)
        Me.lblOptions.Name = "lblOptions"
        Me.lblOptions.Size = New System.Drawing.Size(42, 13)
        Me.lblOptions.TabIndex = 8
        Me.lblOptions.Text = "Ayarlar"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(480, 342)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 9
        Me.btnNext.Text = "İleri >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Enabled = False
        Me.btnBack.Location = New System.Drawing.Point(399, 342)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 10
        Me.btnBack.Text = "< Geri"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(12, 342)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "Kapat"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'erpError
        '
        Me.erpError.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.erpError.ContainerControl = Me
        '
        'ofdOpen
        '
        Me.ofdOpen.Filter = "All files (*.*)|*.*"
        Me.ofdOpen.Title = "Choose File..."
        '
        'sfdSave
        '
        Me.sfdSave.Filter = "All files (*.*)|*.*"
        Me.sfdSave.Title = "Copy to..."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(9, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(55, 47)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'picArrow2
        '
        Me.picArrow2.BackColor = System.Drawing.Color.White
        Me.picArrow2.Image = My.Resources.Resources.Arrow
        Me.picArrow2.Location = New System.Drawing.Point(210, 27)
        Me.picArrow2.Name = "picArrow2"
        Me.picArrow2.Size = New System.Drawing.Size(24, 21)
        Me.picArrow2.TabIndex = 7
        Me.picArrow2.TabStop = False
        '
        'picArrow1
        '
        Me.picArrow1.BackColor = System.Drawing.Color.White
        Me.picArrow1.Image = My.Resources.Resources.Arrow
        Me.picArrow1.Location = New System.Drawing.Point(138, 27)
        Me.picArrow1.Name = "picArrow1"
        Me.picArrow1.Size = New System.Drawing.Size(22, 21)
        Me.picArrow1.TabIndex = 5
        Me.picArrow1.TabStop = False
        '
        'picTitle
        '
        Me.picTitle.BackColor = System.Drawing.Color.White
        Me.picTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTitle.Location = New System.Drawing.Point(0, -1)
        Me.picTitle.Name = "picTitle"
        Me.picTitle.Size = New System.Drawing.Size(567, 64)
        Me.picTitle.TabIndex = 2
        Me.picTitle.TabStop = False
        '
        'frmAddTask
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 377)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pnlOptions)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.lblOptions)
        Me.Controls.Add(Me.picArrow2)
        Me.Controls.Add(Me.lblAction)
        Me.Controls.Add(Me.picArrow1)
        Me.Controls.Add(Me.pnlAction)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.picTitle)
        Me.Controls.Add(Me.pnlTime)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAddTask"
        Me.Text = "Fast ShoutdownTimer - Görev Ekleme Sihirbazı"
        Me.pnlTime.ResumeLayout(False)
        Me.pnlTime.PerformLayout()
        Me.pnlAction.ResumeLayout(False)
        Me.pnlAction.PerformLayout()
        Me.pnlAction3.ResumeLayout(False)
        Me.pnlAction3.PerformLayout()
        Me.pnlAction1.ResumeLayout(False)
        Me.pnlAction1.PerformLayout()
        Me.pnlAction4.ResumeLayout(False)
        Me.pnlAction4.PerformLayout()
        Me.pnlAction2.ResumeLayout(False)
        Me.pnlAction2.PerformLayout()
        Me.pnlAction0.ResumeLayout(False)
        Me.pnlOptions.ResumeLayout(False)
        Me.pnlOptions.PerformLayout()
        CType(Me.nudAutoConfirm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.erpError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picArrow2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picArrow1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlTime As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents picTitle As System.Windows.Forms.PictureBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents picArrow1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAction As System.Windows.Forms.Label
    Friend WithEvents picArrow2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblOptions As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblChooseTheTime As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblChooseTime As System.Windows.Forms.Label
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTimeChoose As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents mtbTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents pnlAction As System.Windows.Forms.Panel
    Friend WithEvents cmbTaskType As System.Windows.Forms.ComboBox
    Friend WithEvents lblChooseActionTitle As System.Windows.Forms.Label
    Friend WithEvents lblTypeAction As System.Windows.Forms.Label
    Friend WithEvents lblActionTitle As System.Windows.Forms.Label
    Friend WithEvents pnlAction1 As System.Windows.Forms.Panel
    Friend WithEvents cmdRunBrowse As System.Windows.Forms.Button
    Friend WithEvents lblCommands As System.Windows.Forms.Label
    Friend WithEvents txtCommands As System.Windows.Forms.TextBox
    Friend WithEvents pnlAction2 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lblProcess As System.Windows.Forms.Label
    Friend WithEvents cmbProcessList As System.Windows.Forms.ComboBox
    Friend WithEvents pnlAction4 As System.Windows.Forms.Panel
    Friend WithEvents lblSecond As System.Windows.Forms.Label
    Friend WithEvents btnSecondBrowse As System.Windows.Forms.Button
    Friend WithEvents txtSecond As System.Windows.Forms.TextBox
    Friend WithEvents btnFirstBrowse As System.Windows.Forms.Button
    Friend WithEvents txtFirst As System.Windows.Forms.TextBox
    Friend WithEvents lblFirst As System.Windows.Forms.Label
    Friend WithEvents rdbRename As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDelete As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCopy As System.Windows.Forms.RadioButton
    Friend WithEvents lblChooseAction As System.Windows.Forms.Label
    Friend WithEvents pnlAction3 As System.Windows.Forms.Panel
    Friend WithEvents lblMessageBody As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents rdbMessageBox As System.Windows.Forms.RadioButton
    Friend WithEvents rdbBalloon As System.Windows.Forms.RadioButton
    Friend WithEvents lblMessageType As System.Windows.Forms.Label
    Friend WithEvents pnlAction0 As System.Windows.Forms.Panel
    Friend WithEvents cmbActionType As System.Windows.Forms.ComboBox
    Friend WithEvents erpError As System.Windows.Forms.ErrorProvider
    Friend WithEvents ofdOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sfdSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents lblOptionsTitle As System.Windows.Forms.Label
    Friend WithEvents lblSound As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkOneTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents btnSoundBrowse As System.Windows.Forms.Button
    Friend WithEvents txtSound As System.Windows.Forms.TextBox
    Friend WithEvents cmbSound As System.Windows.Forms.ComboBox
    Friend WithEvents chkAutoConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents txtConfirmMessage As System.Windows.Forms.TextBox
    Friend WithEvents chkConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents nudAutoConfirm As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
