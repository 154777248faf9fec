<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnSettings = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.grpCalendar = New System.Windows.Forms.GroupBox
        Me.lblCalExplanation = New System.Windows.Forms.Label
        Me.btnCalRemove = New System.Windows.Forms.Button
        Me.btnCalEdit = New System.Windows.Forms.Button
        Me.btnCalAdd = New System.Windows.Forms.Button
        Me.lsvTasksCal = New System.Windows.Forms.ListView
        Me.clhCalName = New System.Windows.Forms.ColumnHeader
        Me.clhCalAction = New System.Windows.Forms.ColumnHeader
        Me.lblTasksSelectedDate = New System.Windows.Forms.Label
        Me.clnCalendar = New System.Windows.Forms.MonthCalendar
        Me.grpSettings = New System.Windows.Forms.GroupBox
        Me.lblStartupTitle = New System.Windows.Forms.Label
        Me.lblPasswordNote = New System.Windows.Forms.Label
        Me.btnSetPassword = New System.Windows.Forms.Button
        Me.lblPasswordAgain = New System.Windows.Forms.Label
        Me.lblPasswordText = New System.Windows.Forms.Label
        Me.txtPasswordAgain = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.rdbPasswordChange = New System.Windows.Forms.RadioButton
        Me.rdbPasswordAnything = New System.Windows.Forms.RadioButton
        Me.rdbPasswordNo = New System.Windows.Forms.RadioButton
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblPasswordTitle = New System.Windows.Forms.Label
        Me.lblTasksBackup = New System.Windows.Forms.Label
        Me.lblTasksBackupTitle = New System.Windows.Forms.Label
        Me.btnRestoreBackup = New System.Windows.Forms.Button
        Me.btnMakeBackup = New System.Windows.Forms.Button
        Me.chkStartup = New System.Windows.Forms.CheckBox
        Me.lblStartup = New System.Windows.Forms.Label
        Me.btnTasks = New System.Windows.Forms.Button
        Me.btnCalendar = New System.Windows.Forms.Button
        Me.grpTasks = New System.Windows.Forms.GroupBox
        Me.btnGoto = New System.Windows.Forms.Button
        Me.lblExplanation = New System.Windows.Forms.Label
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.lsvTasks = New System.Windows.Forms.ListView
        Me.clhName = New System.Windows.Forms.ColumnHeader
        Me.clhWhen = New System.Windows.Forms.ColumnHeader
        Me.clhActionType = New System.Windows.Forms.ColumnHeader
        Me.lblTasksList = New System.Windows.Forms.Label
        Me.erpPassword = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpCant = New System.Windows.Forms.GroupBox
        Me.lblNoPermission = New System.Windows.Forms.Label
        Me.lblNoPermissionsTitle = New System.Windows.Forms.Label
        Me.grpHelp = New System.Windows.Forms.GroupBox
        Me.ofdBackup = New System.Windows.Forms.OpenFileDialog
        Me.sfdBackup = New System.Windows.Forms.SaveFileDialog
        Me.grpAbout = New System.Windows.Forms.GroupBox
        Me.lblAbout = New System.Windows.Forms.Label
        Me.lblPasswordCant = New System.Windows.Forms.Label
        Me.btnVerification = New System.Windows.Forms.Button
        Me.txtPasswordSide = New System.Windows.Forms.TextBox
        Me.lblPasswordSide = New System.Windows.Forms.Label
        Me.lblNoHelpForNow = New System.Windows.Forms.Label
        Me.grpCalendar.SuspendLayout()
        Me.grpSettings.SuspendLayout()
        Me.grpTasks.SuspendLayout()
        CType(Me.erpPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCant.SuspendLayout()
        Me.grpHelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSettings
        '
        Me.btnSettings.BackColor = System.Drawing.Color.White
        Me.btnSettings.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSettings.FlatAppearance.BorderSize = 0
        Me.btnSettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.btnSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSettings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSettings.ForeColor = System.Drawing.Color.Black
        Me.btnSettings.Image = My.Resources.Resources.options
        Me.btnSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSettings.Location = New System.Drawing.Point(15, 128)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(149, 36)
        Me.btnSettings.TabIndex = 2
        Me.btnSettings.Text = "Ayarlar"
        Me.btnSettings.UseVisualStyleBackColor = False
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.White
        Me.btnHelp.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = My.Resources.Resources.help
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(15, 170)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(149, 36)
        Me.btnHelp.TabIndex = 3
        Me.btnHelp.Text = "Yardım"
        Me.btnHelp.UseVisualStyleBackColor = False
        Me.btnHelp.Visible = False
        '
        'grpCalendar
        '
        Me.grpCalendar.Controls.Add(Me.lblCalExplanation)
        Me.grpCalendar.Controls.Add(Me.btnCalRemove)
        Me.grpCalendar.Controls.Add(Me.btnCalEdit)
        Me.grpCalendar.Controls.Add(Me.btnCalAdd)
        Me.grpCalendar.Controls.Add(Me.lsvTasksCal)
        Me.grpCalendar.Controls.Add(Me.lblTasksSelectedDate)
        Me.grpCalendar.Controls.Add(Me.clnCalendar)
        Me.grpCalendar.Location = New System.Drawing.Point(172, 45)
        Me.grpCalendar.Name = "grpCalendar"
        Me.grpCalendar.Size = New System.Drawing.Size(578, 461)
        Me.grpCalendar.TabIndex = 4
        Me.grpCalendar.TabStop = False
        Me.grpCalendar.Text = "Takvim"
        '
        'lblCalExplanation
        '
        Me.lblCalExplanation.Location = New System.Drawing.Point(315, 345)
        Me.lblCalExplanation.Name = "lblCalExplanation"
        Me.lblCalExplanation.Size = New System.Drawing.Size(257, 105)
        Me.lblCalExplanation.TabIndex = 8
        Me.lblCalExplanation.Text = resources.GetString("lblCalExplanation.Text")
        '
        'btnCalRemove
        '
        Me.btnCalRemove.Enabled = False
        Me.btnCalRemove.Image = My.Resources.Resources.button_cancel
        Me.btnCalRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalRemove.Location = New System.Drawing.Point(234, 434)
        Me.btnCalRemove.Name = "btnCalRemove"
        Me.btnCalRemove.Size = New System.Drawing.Size(75, 21)
        Me.btnCalRemove.TabIndex = 6
        Me.btnCalRemove.Text = "Sil"
        Me.btnCalRemove.UseVisualStyleBackColor = True
        '
        'btnCalEdit
        '
        Me.btnCalEdit.Enabled = False
        Me.btnCalEdit.Image = My.Resources.Resources.package_editors
        Me.btnCalEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalEdit.Location = New System.Drawing.Point(234, 405)
        Me.btnCalEdit.Name = "btnCalEdit"
        Me.btnCalEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnCalEdit.TabIndex = 5
        Me.btnCalEdit.Text = "Düzenle"
        Me.btnCalEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCalEdit.UseVisualStyleBackColor = True
        '
        'btnCalAdd
        '
        Me.btnCalAdd.Image = My.Resources.Resources.eklee
        Me.btnCalAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalAdd.Location = New System.Drawing.Point(234, 339)
        Me.btnCalAdd.Name = "btnCalAdd"
        Me.btnCalAdd.Size = New System.Drawing.Size(75, 29)
        Me.btnCalAdd.TabIndex = 4
        Me.btnCalAdd.Text = "Ekle     "
        Me.btnCalAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCalAdd.UseVisualStyleBackColor = True
        '
        'lsvTasksCal
        '
        Me.lsvTasksCal.CheckBoxes = True
        Me.lsvTasksCal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhCalName, Me.clhCalAction})
        Me.lsvTasksCal.FullRowSelect = True
        Me.lsvTasksCal.Location = New System.Drawing.Point(9, 339)
        Me.lsvTasksCal.Name = "lsvTasksCal"
        Me.lsvTasksCal.Size = New System.Drawing.Size(219, 116)
        Me.lsvTasksCal.TabIndex = 3
        Me.lsvTasksCal.UseCompatibleStateImageBehavior = False
        Me.lsvTasksCal.View = System.Windows.Forms.View.Details
        '
        'clhCalName
        '
        Me.clhCalName.Text = "Görev Adı"
        Me.clhCalName.Width = 102
        '
        'clhCalAction
        '
        Me.clhCalAction.Text = "Görev Tipi"
        Me.clhCalAction.Width = 112
        '
        'lblTasksSelectedDate
        '
        Me.lblTasksSelectedDate.AutoSize = True
        Me.lblTasksSelectedDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTasksSelectedDate.Location = New System.Drawing.Point(6, 323)
        Me.lblTasksSelectedDate.Name = "lblTasksSelectedDate"
        Me.lblTasksSelectedDate.Size = New System.Drawing.Size(145, 13)
        Me.lblTasksSelectedDate.TabIndex = 1
        Me.lblTasksSelectedDate.Text = "Seçili Tarihteki Görevler:"
        '
        'clnCalendar
        '
        Me.clnCalendar.CalendarDimensions = New System.Drawing.Size(3, 2)
        Me.clnCalendar.Location = New System.Drawing.Point(3, 17)
        Me.clnCalendar.MaxSelectionCount = 1
        Me.clnCalendar.Name = "clnCalendar"
        Me.clnCalendar.ShowWeekNumbers = True
        Me.clnCalendar.TabIndex = 0
        '
        'grpSettings
        '
        Me.grpSettings.Controls.Add(Me.lblStartupTitle)
        Me.grpSettings.Controls.Add(Me.lblPasswordNote)
        Me.grpSettings.Controls.Add(Me.btnSetPassword)
        Me.grpSettings.Controls.Add(Me.lblPasswordAgain)
        Me.grpSettings.Controls.Add(Me.lblPasswordText)
        Me.grpSettings.Controls.Add(Me.txtPasswordAgain)
        Me.grpSettings.Controls.Add(Me.txtPassword)
        Me.grpSettings.Controls.Add(Me.rdbPasswordChange)
        Me.grpSettings.Controls.Add(Me.rdbPasswordAnything)
        Me.grpSettings.Controls.Add(Me.rdbPasswordNo)
        Me.grpSettings.Controls.Add(Me.lblPassword)
        Me.grpSettings.Controls.Add(Me.lblPasswordTitle)
        Me.grpSettings.Controls.Add(Me.lblTasksBackup)
        Me.grpSettings.Controls.Add(Me.lblTasksBackupTitle)
        Me.grpSettings.Controls.Add(Me.btnRestoreBackup)
        Me.grpSettings.Controls.Add(Me.btnMakeBackup)
        Me.grpSettings.Controls.Add(Me.chkStartup)
        Me.grpSettings.Controls.Add(Me.lblStartup)
        Me.grpSettings.Location = New System.Drawing.Point(173, 44)
        Me.grpSettings.Name = "grpSettings"
        Me.grpSettings.Size = New System.Drawing.Size(552, 461)
        Me.grpSettings.TabIndex = 9
        Me.grpSettings.TabStop = False
        Me.grpSettings.Text = "Ayarlar"
        Me.grpSettings.Visible = False
        '
        'lblStartupTitle
        '
        Me.lblStartupTitle.AutoSize = True
        Me.lblStartupTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartupTitle.Location = New System.Drawing.Point(6, 23)
        Me.lblStartupTitle.Name = "lblStartupTitle"
        Me.lblStartupTitle.Size = New System.Drawing.Size(143, 13)
        Me.lblStartupTitle.TabIndex = 18
        Me.lblStartupTitle.Text = "Fast Shoutdown Timer 4"
        '
        'lblPasswordNote
        '
        Me.lblPasswordNote.AutoSize = True
        Me.lblPasswordNote.Location = New System.Drawing.Point(3, 287)
        Me.lblPasswordNote.Name = "lblPasswordNote"
        Me.lblPasswordNote.Size = New System.Drawing.Size(246, 13)
        Me.lblPasswordNote.TabIndex = 17
        Me.lblPasswordNote.Text = "(Not: Şifre programı açıp kapayınca aktif olacaktır)"
        Me.lblPasswordNote.Visible = False
        '
        'btnSetPassword
        '
        Me.btnSetPassword.Location = New System.Drawing.Point(9, 402)
        Me.btnSetPassword.Name = "btnSetPassword"
        Me.btnSetPassword.Size = New System.Drawing.Size(177, 23)
        Me.btnSetPassword.TabIndex = 15
        Me.btnSetPassword.Text = "Şifre Oluştur"
        Me.btnSetPassword.UseVisualStyleBackColor = True
        '
        'lblPasswordAgain
        '
        Me.lblPasswordAgain.AutoSize = True
        Me.lblPasswordAgain.Location = New System.Drawing.Point(6, 355)
        Me.lblPasswordAgain.Name = "lblPasswordAgain"
        Me.lblPasswordAgain.Size = New System.Drawing.Size(67, 13)
        Me.lblPasswordAgain.TabIndex = 14
        Me.lblPasswordAgain.Text = "Şifre Tekrar:"
        '
        'lblPasswordText
        '
        Me.lblPasswordText.AutoSize = True
        Me.lblPasswordText.Location = New System.Drawing.Point(6, 313)
        Me.lblPasswordText.Name = "lblPasswordText"
        Me.lblPasswordText.Size = New System.Drawing.Size(33, 13)
        Me.lblPasswordText.TabIndex = 13
        Me.lblPasswordText.Text = "Şifre:"
        '
        'txtPasswordAgain
        '
        Me.txtPasswordAgain.Location = New System.Drawing.Point(9, 371)
        Me.txtPasswordAgain.MaxLength = 15
        Me.txtPasswordAgain.Name = "txtPasswordAgain"
        Me.txtPasswordAgain.Size = New System.Drawing.Size(177, 21)
        Me.txtPasswordAgain.TabIndex = 12
        Me.txtPasswordAgain.UseSystemPasswordChar = True
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(9, 331)
        Me.txtPassword.MaxLength = 15
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(177, 21)
        Me.txtPassword.TabIndex = 11
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'rdbPasswordChange
        '
        Me.rdbPasswordChange.AutoSize = True
        Me.rdbPasswordChange.Location = New System.Drawing.Point(282, 267)
        Me.rdbPasswordChange.Name = "rdbPasswordChange"
        Me.rdbPasswordChange.Size = New System.Drawing.Size(265, 17)
        Me.rdbPasswordChange.TabIndex = 10
        Me.rdbPasswordChange.Text = "Programı Şifrele Ancak Görevleri Görmeme İzin ver" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rdbPasswordChange.UseVisualStyleBackColor = True
        '
        'rdbPasswordAnything
        '
        Me.rdbPasswordAnything.AutoSize = True
        Me.rdbPasswordAnything.Location = New System.Drawing.Point(99, 267)
        Me.rdbPasswordAnything.Name = "rdbPasswordAnything"
        Me.rdbPasswordAnything.Size = New System.Drawing.Size(149, 17)
        Me.rdbPasswordAnything.TabIndex = 9
        Me.rdbPasswordAnything.Text = "Programı Tamamen Şifrele" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rdbPasswordAnything.UseVisualStyleBackColor = True
        '
        'rdbPasswordNo
        '
        Me.rdbPasswordNo.AutoSize = True
        Me.rdbPasswordNo.Checked = True
        Me.rdbPasswordNo.Location = New System.Drawing.Point(6, 267)
        Me.rdbPasswordNo.Name = "rdbPasswordNo"
        Me.rdbPasswordNo.Size = New System.Drawing.Size(67, 17)
        Me.rdbPasswordNo.TabIndex = 8
        Me.rdbPasswordNo.TabStop = True
        Me.rdbPasswordNo.Text = "Şifre Yok"
        Me.rdbPasswordNo.UseVisualStyleBackColor = True
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(6, 243)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(379, 13)
        Me.lblPassword.TabIndex = 7
        Me.lblPassword.Text = "Programa şifre koyarak başkalarının görevlerinize bakmasını engelleyebilirsiniz."
        '
        'lblPasswordTitle
        '
        Me.lblPasswordTitle.AutoSize = True
        Me.lblPasswordTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPasswordTitle.Location = New System.Drawing.Point(6, 230)
        Me.lblPasswordTitle.Name = "lblPasswordTitle"
        Me.lblPasswordTitle.Size = New System.Drawing.Size(33, 13)
        Me.lblPasswordTitle.TabIndex = 6
        Me.lblPasswordTitle.Text = "Şifre"
        '
        'lblTasksBackup
        '
        Me.lblTasksBackup.AutoSize = True
        Me.lblTasksBackup.Location = New System.Drawing.Point(6, 119)
        Me.lblTasksBackup.Name = "lblTasksBackup"
        Me.lblTasksBackup.Size = New System.Drawing.Size(473, 26)
        Me.lblTasksBackup.TabIndex = 5
        Me.lblTasksBackup.Text = "Programı başka bilgisayara kurmak istiyorsanız, ya da görevlerinizi saklamak isti" & _
            "yorsanız aşağıdaki " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Yedek  Oluştur"" butonuna tıklayınız."
        '
        'lblTasksBackupTitle
        '
        Me.lblTasksBackupTitle.AutoSize = True
        Me.lblTasksBackupTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTasksBackupTitle.Location = New System.Drawing.Point(6, 104)
        Me.lblTasksBackupTitle.Name = "lblTasksBackupTitle"
        Me.lblTasksBackupTitle.Size = New System.Drawing.Size(125, 13)
        Me.lblTasksBackupTitle.TabIndex = 4
        Me.lblTasksBackupTitle.Text = "Görevleri Yedekleme"
        '
        'btnRestoreBackup
        '
        Me.btnRestoreBackup.Location = New System.Drawing.Point(9, 178)
        Me.btnRestoreBackup.Name = "btnRestoreBackup"
        Me.btnRestoreBackup.Size = New System.Drawing.Size(133, 23)
        Me.btnRestoreBackup.TabIndex = 3
        Me.btnRestoreBackup.Text = "Yedek Çağır"
        Me.btnRestoreBackup.UseVisualStyleBackColor = True
        '
        'btnMakeBackup
        '
        Me.btnMakeBackup.Location = New System.Drawing.Point(9, 149)
        Me.btnMakeBackup.Name = "btnMakeBackup"
        Me.btnMakeBackup.Size = New System.Drawing.Size(133, 23)
        Me.btnMakeBackup.TabIndex = 2
        Me.btnMakeBackup.Text = "Yedek Oluştur"
        Me.btnMakeBackup.UseVisualStyleBackColor = True
        '
        'chkStartup
        '
        Me.chkStartup.AutoSize = True
        Me.chkStartup.Location = New System.Drawing.Point(9, 65)
        Me.chkStartup.Name = "chkStartup"
        Me.chkStartup.Size = New System.Drawing.Size(195, 17)
        Me.chkStartup.TabIndex = 1
        Me.chkStartup.Text = "Windows Açılışında Programı Çalıştır"
        Me.chkStartup.UseVisualStyleBackColor = True
        '
        'lblStartup
        '
        Me.lblStartup.AutoSize = True
        Me.lblStartup.Location = New System.Drawing.Point(6, 36)
        Me.lblStartup.Name = "lblStartup"
        Me.lblStartup.Size = New System.Drawing.Size(461, 26)
        Me.lblStartup.TabIndex = 0
        Me.lblStartup.Text = "Windows açıldığında program otomatik olarak başlayabilir. Bunu iptal etmek için al" & _
            "ttaki checkbox" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "modülünü kaldırınız."
        '
        'btnTasks
        '
        Me.btnTasks.BackColor = System.Drawing.Color.White
        Me.btnTasks.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTasks.FlatAppearance.BorderSize = 0
        Me.btnTasks.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnTasks.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.btnTasks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTasks.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTasks.ForeColor = System.Drawing.Color.Black
        Me.btnTasks.Image = My.Resources.Resources.documents_32
        Me.btnTasks.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTasks.Location = New System.Drawing.Point(15, 86)
        Me.btnTasks.Name = "btnTasks"
        Me.btnTasks.Size = New System.Drawing.Size(149, 36)
        Me.btnTasks.TabIndex = 1
        Me.btnTasks.Text = "Görevler"
        Me.btnTasks.UseVisualStyleBackColor = False
        '
        'btnCalendar
        '
        Me.btnCalendar.BackColor = System.Drawing.Color.White
        Me.btnCalendar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCalendar.FlatAppearance.BorderSize = 0
        Me.btnCalendar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnCalendar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.btnCalendar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCalendar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalendar.ForeColor = System.Drawing.Color.Black
        Me.btnCalendar.Image = My.Resources.Resources.Notes
        Me.btnCalendar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalendar.Location = New System.Drawing.Point(15, 44)
        Me.btnCalendar.Name = "btnCalendar"
        Me.btnCalendar.Size = New System.Drawing.Size(149, 36)
        Me.btnCalendar.TabIndex = 0
        Me.btnCalendar.Text = "Takvim"
        Me.btnCalendar.UseVisualStyleBackColor = False
        '
        'grpTasks
        '
        Me.grpTasks.Controls.Add(Me.btnGoto)
        Me.grpTasks.Controls.Add(Me.lblExplanation)
        Me.grpTasks.Controls.Add(Me.btnEdit)
        Me.grpTasks.Controls.Add(Me.btnRemove)
        Me.grpTasks.Controls.Add(Me.btnAdd)
        Me.grpTasks.Controls.Add(Me.lsvTasks)
        Me.grpTasks.Controls.Add(Me.lblTasksList)
        Me.grpTasks.Location = New System.Drawing.Point(172, 45)
        Me.grpTasks.Name = "grpTasks"
        Me.grpTasks.Size = New System.Drawing.Size(552, 461)
        Me.grpTasks.TabIndex = 8
        Me.grpTasks.TabStop = False
        Me.grpTasks.Text = "Görevler"
        Me.grpTasks.Visible = False
        '
        'btnGoto
        '
        Me.btnGoto.Enabled = False
        Me.btnGoto.Location = New System.Drawing.Point(6, 364)
        Me.btnGoto.Name = "btnGoto"
        Me.btnGoto.Size = New System.Drawing.Size(101, 23)
        Me.btnGoto.TabIndex = 17
        Me.btnGoto.Text = "Seçili Tarihe Git"
        Me.btnGoto.UseVisualStyleBackColor = True
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.Location = New System.Drawing.Point(29, 403)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(388, 39)
        Me.lblExplanation.TabIndex = 16
        Me.lblExplanation.Text = resources.GetString("lblExplanation.Text")
        '
        'btnEdit
        '
        Me.btnEdit.Enabled = False
        Me.btnEdit.Image = My.Resources.Resources.package_editors
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(284, 364)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 28)
        Me.btnEdit.TabIndex = 13
        Me.btnEdit.Text = "Düzenle"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        Me.btnRemove.Enabled = False
        Me.btnRemove.Image = My.Resources.Resources.button_cancel
        Me.btnRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRemove.Location = New System.Drawing.Point(365, 364)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 28)
        Me.btnRemove.TabIndex = 12
        Me.btnRemove.Text = "    Sil"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.eklee
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(446, 364)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 28)
        Me.btnAdd.TabIndex = 11
        Me.btnAdd.Text = "Ekle   "
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'lsvTasks
        '
        Me.lsvTasks.CheckBoxes = True
        Me.lsvTasks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhName, Me.clhWhen, Me.clhActionType})
        Me.lsvTasks.FullRowSelect = True
        Me.lsvTasks.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvTasks.Location = New System.Drawing.Point(6, 33)
        Me.lsvTasks.MultiSelect = False
        Me.lsvTasks.Name = "lsvTasks"
        Me.lsvTasks.Size = New System.Drawing.Size(515, 325)
        Me.lsvTasks.TabIndex = 10
        Me.lsvTasks.UseCompatibleStateImageBehavior = False
        Me.lsvTasks.View = System.Windows.Forms.View.Details
        '
        'clhName
        '
        Me.clhName.Text = "Görev Adı"
        Me.clhName.Width = 102
        '
        'clhWhen
        '
        Me.clhWhen.Text = "Detay..."
        Me.clhWhen.Width = 277
        '
        'clhActionType
        '
        Me.clhActionType.Text = "Görev Tipi"
        Me.clhActionType.Width = 132
        '
        'lblTasksList
        '
        Me.lblTasksList.AutoSize = True
        Me.lblTasksList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTasksList.Location = New System.Drawing.Point(6, 17)
        Me.lblTasksList.Name = "lblTasksList"
        Me.lblTasksList.Size = New System.Drawing.Size(83, 13)
        Me.lblTasksList.TabIndex = 9
        Me.lblTasksList.Text = "Görev Listesi:"
        '
        'erpPassword
        '
        Me.erpPassword.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.erpPassword.ContainerControl = Me
        '
        'grpCant
        '
        Me.grpCant.Controls.Add(Me.lblNoPermission)
        Me.grpCant.Controls.Add(Me.lblNoPermissionsTitle)
        Me.grpCant.Location = New System.Drawing.Point(172, 45)
        Me.grpCant.Name = "grpCant"
        Me.grpCant.Size = New System.Drawing.Size(552, 461)
        Me.grpCant.TabIndex = 19
        Me.grpCant.TabStop = False
        Me.grpCant.Visible = False
        '
        'lblNoPermission
        '
        Me.lblNoPermission.AutoSize = True
        Me.lblNoPermission.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoPermission.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNoPermission.Location = New System.Drawing.Point(175, 230)
        Me.lblNoPermission.Name = "lblNoPermission"
        Me.lblNoPermission.Size = New System.Drawing.Size(171, 13)
        Me.lblNoPermission.TabIndex = 26
        Me.lblNoPermission.Text = "Lütfen Sol taraftan şifrenizi giriniz."
        '
        'lblNoPermissionsTitle
        '
        Me.lblNoPermissionsTitle.AutoSize = True
        Me.lblNoPermissionsTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoPermissionsTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNoPermissionsTitle.Location = New System.Drawing.Point(225, 214)
        Me.lblNoPermissionsTitle.Name = "lblNoPermissionsTitle"
        Me.lblNoPermissionsTitle.Size = New System.Drawing.Size(55, 13)
        Me.lblNoPermissionsTitle.TabIndex = 25
        Me.lblNoPermissionsTitle.Text = "İzin Yok!"
        '
        'grpHelp
        '
        Me.grpHelp.Location = New System.Drawing.Point(172, 45)
        Me.grpHelp.Name = "grpHelp"
        Me.grpHelp.Size = New System.Drawing.Size(552, 461)
        Me.grpHelp.TabIndex = 23
        Me.grpHelp.TabStop = False
        Me.grpHelp.Text = "Yardım"
        Me.grpHelp.Visible = False
        '
        'ofdBackup
        '
        Me.ofdBackup.Filter = "Görev Yedek (*.fst)|*.fst|All Files (*.*)|*.*"
        Me.ofdBackup.Title = "Yedek Aç..."
        '
        'sfdBackup
        '
        Me.sfdBackup.Filter = "Görev Yedek (*.fst)|*.fst|All Files (*.*)|*.*"
        Me.sfdBackup.Title = "Yedek Al..."
        '
        'grpAbout
        '
        Me.grpAbout.BackColor = System.Drawing.Color.Transparent
        Me.grpAbout.Location = New System.Drawing.Point(5, 463)
        Me.grpAbout.Name = "grpAbout"
        Me.grpAbout.Size = New System.Drawing.Size(154, 43)
        Me.grpAbout.TabIndex = 24
        Me.grpAbout.TabStop = False
        '
        'lblAbout
        '
        Me.lblAbout.AutoSize = True
        Me.lblAbout.BackColor = System.Drawing.Color.Transparent
        Me.lblAbout.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblAbout.ForeColor = System.Drawing.Color.Black
        Me.lblAbout.Location = New System.Drawing.Point(22, 475)
        Me.lblAbout.Name = "lblAbout"
        Me.lblAbout.Size = New System.Drawing.Size(116, 28)
        Me.lblAbout.TabIndex = 1
        Me.lblAbout.Text = "   Jane Doe - 2008" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  www.janedoe.example"
        '
        'lblPasswordCant
        '
        Me.lblPasswordCant.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPasswordCant.ForeColor = System.Drawing.Color.Black
        Me.lblPasswordCant.Location = New System.Drawing.Point(12, 251)
        Me.lblPasswordCant.Name = "lblPasswordCant"
        Me.lblPasswordCant.Size = New System.Drawing.Size(146, 80)
        Me.lblPasswordCant.TabIndex = 21
        Me.lblPasswordCant.Text = "Başarısız..."
        '
        'btnVerification
        '
        Me.btnVerification.Location = New System.Drawing.Point(11, 222)
        Me.btnVerification.Name = "btnVerification"
        Me.btnVerification.Size = New System.Drawing.Size(147, 23)
        Me.btnVerification.TabIndex = 20
        Me.btnVerification.Text = "Doğrula"
        Me.btnVerification.UseVisualStyleBackColor = True
        '
        'txtPasswordSide
        '
        Me.txtPasswordSide.Location = New System.Drawing.Point(12, 195)
        Me.txtPasswordSide.MaxLength = 15
        Me.txtPasswordSide.Name = "txtPasswordSide"
        Me.txtPasswordSide.Size = New System.Drawing.Size(146, 21)
        Me.txtPasswordSide.TabIndex = 22
        Me.txtPasswordSide.UseSystemPasswordChar = True
        '
        'lblPasswordSide
        '
        Me.lblPasswordSide.AutoSize = True
        Me.lblPasswordSide.Location = New System.Drawing.Point(12, 179)
        Me.lblPasswordSide.Name = "lblPasswordSide"
        Me.lblPasswordSide.Size = New System.Drawing.Size(33, 13)
        Me.lblPasswordSide.TabIndex = 19
        Me.lblPasswordSide.Text = "Şifre:"
        '
        'lblNoHelpForNow
        '
        Me.lblNoHelpForNow.Location = New System.Drawing.Point(6, 195)
        Me.lblNoHelpForNow.Name = "lblNoHelpForNow"
        Me.lblNoHelpForNow.Size = New System.Drawing.Size(160, 23)
        Me.lblNoHelpForNow.TabIndex = 19
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.TasksScheduler
        Me.ClientSize = New System.Drawing.Size(757, 511)
        Me.Controls.Add(Me.lblAbout)
        Me.Controls.Add(Me.grpCalendar)
        Me.Controls.Add(Me.lblPasswordCant)
        Me.Controls.Add(Me.grpTasks)
        Me.Controls.Add(Me.txtPasswordSide)
        Me.Controls.Add(Me.btnVerification)
        Me.Controls.Add(Me.lblPasswordSide)
        Me.Controls.Add(Me.grpAbout)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnSettings)
        Me.Controls.Add(Me.btnTasks)
        Me.Controls.Add(Me.btnCalendar)
        Me.Controls.Add(Me.lblNoHelpForNow)
        Me.Controls.Add(Me.grpHelp)
        Me.Controls.Add(Me.grpCant)
        Me.Controls.Add(Me.grpSettings)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fast Shoutdown Timer 4"
        Me.grpCalendar.ResumeLayout(False)
        Me.grpCalendar.PerformLayout()
        Me.grpSettings.ResumeLayout(False)
        Me.grpSettings.PerformLayout()
        Me.grpTasks.ResumeLayout(False)
        Me.grpTasks.PerformLayout()
        CType(Me.erpPassword, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCant.ResumeLayout(False)
        Me.grpCant.PerformLayout()
        Me.grpHelp.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCalendar As System.Windows.Forms.Button
    Friend WithEvents btnTasks As System.Windows.Forms.Button
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents grpCalendar As System.Windows.Forms.GroupBox
    Friend WithEvents clnCalendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents btnCalRemove As System.Windows.Forms.Button
    Friend WithEvents btnCalEdit As System.Windows.Forms.Button
    Friend WithEvents btnCalAdd As System.Windows.Forms.Button
    Friend WithEvents lsvTasksCal As System.Windows.Forms.ListView
    Friend WithEvents clhCalName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhCalAction As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblTasksSelectedDate As System.Windows.Forms.Label
    Friend WithEvents lblCalExplanation As System.Windows.Forms.Label
    Friend WithEvents grpTasks As System.Windows.Forms.GroupBox
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lsvTasks As System.Windows.Forms.ListView
    Friend WithEvents clhName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhWhen As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhActionType As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblTasksList As System.Windows.Forms.Label
    Friend WithEvents grpSettings As System.Windows.Forms.GroupBox
    Friend WithEvents chkStartup As System.Windows.Forms.CheckBox
    Friend WithEvents lblStartup As System.Windows.Forms.Label
    Friend WithEvents lblTasksBackup As System.Windows.Forms.Label
    Friend WithEvents lblTasksBackupTitle As System.Windows.Forms.Label
    Friend WithEvents btnRestoreBackup As System.Windows.Forms.Button
    Friend WithEvents btnMakeBackup As System.Windows.Forms.Button
    Friend WithEvents rdbPasswordChange As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPasswordAnything As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPasswordNo As System.Windows.Forms.RadioButton
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblPasswordTitle As System.Windows.Forms.Label
    Friend WithEvents btnSetPassword As System.Windows.Forms.Button
    Friend WithEvents lblPasswordAgain As System.Windows.Forms.Label
    Friend WithEvents lblPasswordText As System.Windows.Forms.Label
    Friend WithEvents txtPasswordAgain As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblPasswordNote As System.Windows.Forms.Label
    Friend WithEvents lblStartupTitle As System.Windows.Forms.Label
    Friend WithEvents erpPassword As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpCant As System.Windows.Forms.GroupBox
    Friend WithEvents lblNoPermission As System.Windows.Forms.Label
    Friend WithEvents lblNoPermissionsTitle As System.Windows.Forms.Label
    Friend WithEvents grpHelp As System.Windows.Forms.GroupBox
    Friend WithEvents ofdBackup As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sfdBackup As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblPasswordCant As System.Windows.Forms.Label
    Friend WithEvents txtPasswordSide As System.Windows.Forms.TextBox
    Friend WithEvents btnVerification As System.Windows.Forms.Button
    Friend WithEvents lblPasswordSide As System.Windows.Forms.Label
    Friend WithEvents grpAbout As System.Windows.Forms.GroupBox
    Friend WithEvents lblAbout As System.Windows.Forms.Label
    Friend WithEvents lblNoHelpForNow As System.Windows.Forms.Label
    Friend WithEvents btnGoto As System.Windows.Forms.Button
End Class
