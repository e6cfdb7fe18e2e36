<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TripleSolneNor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TripleSolneNor))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnReloadForm = New System.Windows.Forms.Button()
        Me.lblMsgToclient = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TabControlMain = New System.Windows.Forms.TabControl()
        Me.InfoTab = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckedListBoxUsers = New System.Windows.Forms.CheckedListBox()
        Me.BtnSendErrEmailOutlook = New System.Windows.Forms.Button()
        Me.SendBug = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnSendzipFiles = New System.Windows.Forms.Button()
        Me.btnCompInfo = New System.Windows.Forms.Button()
        Me.LicenseTab = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnChangeLicense = New System.Windows.Forms.Button()
        Me.LicenseWarninglbl = New System.Windows.Forms.Label()
        Me.btnRefreshModels = New System.Windows.Forms.Button()
        Me.InstalledModels = New System.Windows.Forms.Label()
        Me.ModelNames = New System.Windows.Forms.Label()
        Me.CheckedListBoxLicense = New System.Windows.Forms.CheckedListBox()
        Me.UnCheckedListBoxLicense = New System.Windows.Forms.CheckedListBox()
        Me.tabPageSSI = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.radbtnEditLicense = New System.Windows.Forms.RadioButton()
        Me.radbtnChangeLicense = New System.Windows.Forms.RadioButton()
        Me.radbtnChgMacAdd = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnCreatFTDSSI = New System.Windows.Forms.Button()
        Me.btnGetDirPath = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtBxPath1 = New System.Windows.Forms.TextBox()
        Me.radbtnChgUsr = New System.Windows.Forms.RadioButton()
        Me.radbtnChgPath = New System.Windows.Forms.RadioButton()
        Me.txtBxUserId1 = New System.Windows.Forms.MaskedTextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnChgUsr = New System.Windows.Forms.Button()
        Me.btnMacChange = New System.Windows.Forms.Button()
        Me.txtBxPath = New System.Windows.Forms.TextBox()
        Me.ckbxChangeUsrid = New System.Windows.Forms.CheckBox()
        Me.txtBxUserId = New System.Windows.Forms.MaskedTextBox()
        Me.btnNewLicense = New System.Windows.Forms.Button()
        Me.btnEditLSB_GIF = New System.Windows.Forms.Button()
        Me.btnBuildLSB_GIF = New System.Windows.Forms.Button()
        Me.VersionNumber = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControlMain.SuspendLayout()
        Me.InfoTab.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.LicenseTab.SuspendLayout()
        Me.tabPageSSI.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(747, 71)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnReloadForm)
        Me.Panel1.Controls.Add(Me.lblMsgToclient)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 470)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(747, 50)
        Me.Panel1.TabIndex = 2
        '
        'btnReloadForm
        '
        Me.btnReloadForm.Location = New System.Drawing.Point(122, 15)
        Me.btnReloadForm.Name = "btnReloadForm"
        Me.btnReloadForm.Size = New System.Drawing.Size(86, 23)
        Me.btnReloadForm.TabIndex = 6
        Me.btnReloadForm.Text = "טען מחדש"
        Me.btnReloadForm.UseVisualStyleBackColor = True
        '
        'lblMsgToclient
        '
        Me.lblMsgToclient.AutoSize = True
        Me.lblMsgToclient.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblMsgToclient.ForeColor = System.Drawing.Color.Red
        Me.lblMsgToclient.Location = New System.Drawing.Point(290, 16)
        Me.lblMsgToclient.Name = "lblMsgToclient"
        Me.lblMsgToclient.Size = New System.Drawing.Size(190, 18)
        Me.lblMsgToclient.TabIndex = 5
        Me.lblMsgToclient.Text = "חברת דוגמה תוכנה בע""מ"
        Me.lblMsgToclient.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(30, 15)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(86, 23)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "יציאה"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.TabControlMain)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 75)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(729, 389)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Triple-A xChange Information"
        '
        'TabControlMain
        '
        Me.TabControlMain.Controls.Add(Me.InfoTab)
        Me.TabControlMain.Controls.Add(Me.LicenseTab)
        Me.TabControlMain.Controls.Add(Me.tabPageSSI)
        Me.TabControlMain.Location = New System.Drawing.Point(54, 35)
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.RightToLeftLayout = True
        Me.TabControlMain.SelectedIndex = 0
        Me.TabControlMain.Size = New System.Drawing.Size(642, 348)
        Me.TabControlMain.TabIndex = 1
        '
        'InfoTab
        '
        Me.InfoTab.BackColor = System.Drawing.Color.White
        Me.InfoTab.Controls.Add(Me.Label5)
        Me.InfoTab.Controls.Add(Me.CheckedListBoxUsers)
        Me.InfoTab.Controls.Add(Me.BtnSendErrEmailOutlook)
        Me.InfoTab.Controls.Add(Me.SendBug)
        Me.InfoTab.Controls.Add(Me.GroupBox4)
        Me.InfoTab.Controls.Add(Me.GroupBox5)
        Me.InfoTab.Location = New System.Drawing.Point(4, 22)
        Me.InfoTab.Name = "InfoTab"
        Me.InfoTab.Padding = New System.Windows.Forms.Padding(3)
        Me.InfoTab.Size = New System.Drawing.Size(634, 322)
        Me.InfoTab.TabIndex = 0
        Me.InfoTab.Text = "מידע כללי"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(292, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "זיהוי משתמשים"
        '
        'CheckedListBoxUsers
        '
        Me.CheckedListBoxUsers.Cursor = System.Windows.Forms.Cursors.No
        Me.CheckedListBoxUsers.FormattingEnabled = True
        Me.CheckedListBoxUsers.Location = New System.Drawing.Point(51, 46)
        Me.CheckedListBoxUsers.Name = "CheckedListBoxUsers"
        Me.CheckedListBoxUsers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckedListBoxUsers.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.CheckedListBoxUsers.Size = New System.Drawing.Size(326, 109)
        Me.CheckedListBoxUsers.TabIndex = 10
        '
        'BtnSendErrEmailOutlook
        '
        Me.BtnSendErrEmailOutlook.BackColor = System.Drawing.Color.White
        Me.BtnSendErrEmailOutlook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSendErrEmailOutlook.Location = New System.Drawing.Point(446, 79)
        Me.BtnSendErrEmailOutlook.Name = "BtnSendErrEmailOutlook"
        Me.BtnSendErrEmailOutlook.Size = New System.Drawing.Size(163, 40)
        Me.BtnSendErrEmailOutlook.TabIndex = 2
        Me.BtnSendErrEmailOutlook.Text = "שלח תקלה לתמיכה" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "+ קובץ"
        Me.BtnSendErrEmailOutlook.UseVisualStyleBackColor = False
        '
        'SendBug
        '
        Me.SendBug.BackColor = System.Drawing.Color.White
        Me.SendBug.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SendBug.Location = New System.Drawing.Point(446, 30)
        Me.SendBug.Name = "SendBug"
        Me.SendBug.Size = New System.Drawing.Size(163, 43)
        Me.SendBug.TabIndex = 0
        Me.SendBug.Text = "שליחת צילום מסך לתמיכה" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "+ תקלה"
        Me.SendBug.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(29, 9)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(372, 172)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "זיהוי משתמשים"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnSendzipFiles)
        Me.GroupBox5.Controls.Add(Me.btnCompInfo)
        Me.GroupBox5.Location = New System.Drawing.Point(426, 9)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(202, 232)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "טיפול בתקלות"
        '
        'btnSendzipFiles
        '
        Me.btnSendzipFiles.BackColor = System.Drawing.Color.White
        Me.btnSendzipFiles.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSendzipFiles.Location = New System.Drawing.Point(20, 116)
        Me.btnSendzipFiles.Name = "btnSendzipFiles"
        Me.btnSendzipFiles.Size = New System.Drawing.Size(163, 40)
        Me.btnSendzipFiles.TabIndex = 14
        Me.btnSendzipFiles.Text = "שלח קבצים לתמיכה"
        Me.btnSendzipFiles.UseVisualStyleBackColor = False
        '
        'btnCompInfo
        '
        Me.btnCompInfo.BackColor = System.Drawing.Color.White
        Me.btnCompInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCompInfo.Location = New System.Drawing.Point(20, 190)
        Me.btnCompInfo.Name = "btnCompInfo"
        Me.btnCompInfo.Size = New System.Drawing.Size(163, 23)
        Me.btnCompInfo.TabIndex = 1
        Me.btnCompInfo.Text = "מידע על המחשב"
        Me.btnCompInfo.UseVisualStyleBackColor = False
        '
        'LicenseTab
        '
        Me.LicenseTab.BackColor = System.Drawing.Color.White
        Me.LicenseTab.Controls.Add(Me.Label1)
        Me.LicenseTab.Controls.Add(Me.btnChangeLicense)
        Me.LicenseTab.Controls.Add(Me.LicenseWarninglbl)
        Me.LicenseTab.Controls.Add(Me.btnRefreshModels)
        Me.LicenseTab.Controls.Add(Me.InstalledModels)
        Me.LicenseTab.Controls.Add(Me.ModelNames)
        Me.LicenseTab.Controls.Add(Me.CheckedListBoxLicense)
        Me.LicenseTab.Controls.Add(Me.UnCheckedListBoxLicense)
        Me.LicenseTab.Location = New System.Drawing.Point(4, 22)
        Me.LicenseTab.Name = "LicenseTab"
        Me.LicenseTab.Padding = New System.Windows.Forms.Padding(3)
        Me.LicenseTab.Size = New System.Drawing.Size(634, 322)
        Me.LicenseTab.TabIndex = 1
        Me.LicenseTab.Text = "הרשאות"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(374, 203)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(254, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "*מודלים מותקנים הם לפי מחשב ולא לפי משתמש"
        '
        'btnChangeLicense
        '
        Me.btnChangeLicense.BackColor = System.Drawing.Color.White
        Me.btnChangeLicense.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChangeLicense.Location = New System.Drawing.Point(304, 150)
        Me.btnChangeLicense.Name = "btnChangeLicense"
        Me.btnChangeLicense.Size = New System.Drawing.Size(101, 37)
        Me.btnChangeLicense.TabIndex = 6
        Me.btnChangeLicense.Text = "שנה מודולים ולחץ כאן"
        Me.btnChangeLicense.UseVisualStyleBackColor = False
        '
        'LicenseWarninglbl
        '
        Me.LicenseWarninglbl.AutoSize = True
        Me.LicenseWarninglbl.BackColor = System.Drawing.Color.Red
        Me.LicenseWarninglbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LicenseWarninglbl.Location = New System.Drawing.Point(44, 184)
        Me.LicenseWarninglbl.Name = "LicenseWarninglbl"
        Me.LicenseWarninglbl.Size = New System.Drawing.Size(0, 16)
        Me.LicenseWarninglbl.TabIndex = 5
        '
        'btnRefreshModels
        '
        Me.btnRefreshModels.BackColor = System.Drawing.Color.White
        Me.btnRefreshModels.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshModels.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRefreshModels.Location = New System.Drawing.Point(501, 150)
        Me.btnRefreshModels.Name = "btnRefreshModels"
        Me.btnRefreshModels.Size = New System.Drawing.Size(75, 23)
        Me.btnRefreshModels.TabIndex = 4
        Me.btnRefreshModels.Text = "רענן"
        Me.btnRefreshModels.UseVisualStyleBackColor = False
        '
        'InstalledModels
        '
        Me.InstalledModels.AutoSize = True
        Me.InstalledModels.Location = New System.Drawing.Point(532, 19)
        Me.InstalledModels.Name = "InstalledModels"
        Me.InstalledModels.Size = New System.Drawing.Size(96, 13)
        Me.InstalledModels.TabIndex = 3
        Me.InstalledModels.Text = "מודולים מותקנים"
        '
        'ModelNames
        '
        Me.ModelNames.AutoSize = True
        Me.ModelNames.Location = New System.Drawing.Point(290, 19)
        Me.ModelNames.Name = "ModelNames"
        Me.ModelNames.Size = New System.Drawing.Size(143, 13)
        Me.ModelNames.TabIndex = 2
        Me.ModelNames.Text = "מודולים אפשריים להתקנה"
        '
        'CheckedListBoxLicense
        '
        Me.CheckedListBoxLicense.Enabled = False
        Me.CheckedListBoxLicense.FormattingEnabled = True
        Me.CheckedListBoxLicense.Location = New System.Drawing.Point(456, 35)
        Me.CheckedListBoxLicense.Name = "CheckedListBoxLicense"
        Me.CheckedListBoxLicense.Size = New System.Drawing.Size(173, 109)
        Me.CheckedListBoxLicense.TabIndex = 1
        '
        'UnCheckedListBoxLicense
        '
        Me.UnCheckedListBoxLicense.FormattingEnabled = True
        Me.UnCheckedListBoxLicense.Items.AddRange(New Object() {"חבילה בסיסית", "נתוני מסחר", "חשבונות ומסחר", "מפות סטטיסטיות", "נתונים היסטוריים", "גרפים"})
        Me.UnCheckedListBoxLicense.Location = New System.Drawing.Point(274, 35)
        Me.UnCheckedListBoxLicense.Name = "UnCheckedListBoxLicense"
        Me.UnCheckedListBoxLicense.Size = New System.Drawing.Size(156, 109)
        Me.UnCheckedListBoxLicense.TabIndex = 0
        '
        'tabPageSSI
        '
        Me.tabPageSSI.BackColor = System.Drawing.Color.White
        Me.tabPageSSI.Controls.Add(Me.GroupBox2)
        Me.tabPageSSI.Controls.Add(Me.Label2)
        Me.tabPageSSI.Controls.Add(Me.GroupBox3)
        Me.tabPageSSI.ForeColor = System.Drawing.Color.Black
        Me.tabPageSSI.Location = New System.Drawing.Point(4, 22)
        Me.tabPageSSI.Name = "tabPageSSI"
        Me.tabPageSSI.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageSSI.Size = New System.Drawing.Size(634, 322)
        Me.tabPageSSI.TabIndex = 3
        Me.tabPageSSI.Text = "שינויים"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.radbtnEditLicense)
        Me.GroupBox2.Controls.Add(Me.radbtnChangeLicense)
        Me.GroupBox2.Controls.Add(Me.radbtnChgMacAdd)
        Me.GroupBox2.Location = New System.Drawing.Point(299, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(326, 111)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "פעולות ברישיונות"
        '
        'radbtnEditLicense
        '
        Me.radbtnEditLicense.AutoSize = True
        Me.radbtnEditLicense.Location = New System.Drawing.Point(113, 16)
        Me.radbtnEditLicense.Name = "radbtnEditLicense"
        Me.radbtnEditLicense.Size = New System.Drawing.Size(95, 17)
        Me.radbtnEditLicense.TabIndex = 10
        Me.radbtnEditLicense.TabStop = True
        Me.radbtnEditLicense.Text = "ערוך הרשאות"
        Me.ToolTip1.SetToolTip(Me.radbtnEditLicense, "ערוך הרשאות- עורך הרשאות בDOS ושומר אותם. להפעיל רק עם טכנאי ליד המחשב.")
        Me.radbtnEditLicense.UseVisualStyleBackColor = True
        '
        'radbtnChangeLicense
        '
        Me.radbtnChangeLicense.AutoSize = True
        Me.radbtnChangeLicense.Location = New System.Drawing.Point(234, 39)
        Me.radbtnChangeLicense.Name = "radbtnChangeLicense"
        Me.radbtnChangeLicense.Size = New System.Drawing.Size(86, 17)
        Me.radbtnChangeLicense.TabIndex = 7
        Me.radbtnChangeLicense.TabStop = True
        Me.radbtnChangeLicense.Text = "רישיון חדש"
        Me.ToolTip1.SetToolTip(Me.radbtnChangeLicense, "רישיון חדש - משנה את זיהוי המחשב בקובץ הרשאות ולא שומר על הרשאות ולא על שם משתמ" & _
                "ש. לוקח את שם המשתמש משדה שם משתמש.")
        Me.radbtnChangeLicense.UseVisualStyleBackColor = True
        '
        'radbtnChgMacAdd
        '
        Me.radbtnChgMacAdd.AutoSize = True
        Me.radbtnChgMacAdd.Location = New System.Drawing.Point(214, 16)
        Me.radbtnChgMacAdd.Name = "radbtnChgMacAdd"
        Me.radbtnChgMacAdd.Size = New System.Drawing.Size(106, 17)
        Me.radbtnChgMacAdd.TabIndex = 6
        Me.radbtnChgMacAdd.TabStop = True
        Me.radbtnChgMacAdd.Text = "שינוי שם מחשב"
        Me.ToolTip1.SetToolTip(Me.radbtnChgMacAdd, "שינוי שם מחשב - משנה את זיהוי המחשב בקובץ הרשאות ושומר על על הרשאות ועל שם משתמ" & _
                "ש.")
        Me.radbtnChgMacAdd.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(203, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(425, 18)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "*השינוי צריך להתבצע בעזרת נציג תמיכה בלבד מטעם חברת דוגמה"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnCreatFTDSSI)
        Me.GroupBox3.Controls.Add(Me.btnGetDirPath)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtBxPath1)
        Me.GroupBox3.Controls.Add(Me.radbtnChgUsr)
        Me.GroupBox3.Controls.Add(Me.radbtnChgPath)
        Me.GroupBox3.Controls.Add(Me.txtBxUserId1)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Location = New System.Drawing.Point(3, 153)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(622, 163)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "פעולות בקובץ ראשי"
        '
        'btnCreatFTDSSI
        '
        Me.btnCreatFTDSSI.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCreatFTDSSI.Location = New System.Drawing.Point(541, 30)
        Me.btnCreatFTDSSI.Name = "btnCreatFTDSSI"
        Me.btnCreatFTDSSI.Size = New System.Drawing.Size(75, 23)
        Me.btnCreatFTDSSI.TabIndex = 22
        Me.btnCreatFTDSSI.Text = "צור קובץ ראשי חדש"
        Me.btnCreatFTDSSI.UseVisualStyleBackColor = True
        '
        'btnGetDirPath
        '
        Me.btnGetDirPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGetDirPath.Location = New System.Drawing.Point(518, 134)
        Me.btnGetDirPath.Name = "btnGetDirPath"
        Me.btnGetDirPath.Size = New System.Drawing.Size(47, 23)
        Me.btnGetDirPath.TabIndex = 21
        Me.btnGetDirPath.Text = "נתיב"
        Me.btnGetDirPath.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "שם משתמש"
        '
        'txtBxPath1
        '
        Me.txtBxPath1.BackColor = System.Drawing.Color.White
        Me.txtBxPath1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBxPath1.Location = New System.Drawing.Point(10, 137)
        Me.txtBxPath1.Name = "txtBxPath1"
        Me.txtBxPath1.ReadOnly = True
        Me.txtBxPath1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBxPath1.Size = New System.Drawing.Size(502, 20)
        Me.txtBxPath1.TabIndex = 16
        '
        'radbtnChgUsr
        '
        Me.radbtnChgUsr.AutoSize = True
        Me.radbtnChgUsr.Location = New System.Drawing.Point(409, 33)
        Me.radbtnChgUsr.Name = "radbtnChgUsr"
        Me.radbtnChgUsr.Size = New System.Drawing.Size(115, 17)
        Me.radbtnChgUsr.TabIndex = 8
        Me.radbtnChgUsr.TabStop = True
        Me.radbtnChgUsr.Text = "שינוי שם משתמש"
        Me.ToolTip1.SetToolTip(Me.radbtnChgUsr, "שינוי שם משתמש - משנה שם משתמש בקובץ ראשי ובקובץ הרשאות. אם קיים שם משתמש בקובץ " & _
                "הרשאות יחליף אותו בשם המשתמש בשדה שם משתמש. זהירות מכפילויות.")
        Me.radbtnChgUsr.UseVisualStyleBackColor = True
        '
        'radbtnChgPath
        '
        Me.radbtnChgPath.AutoSize = True
        Me.radbtnChgPath.Location = New System.Drawing.Point(439, 114)
        Me.radbtnChgPath.Name = "radbtnChgPath"
        Me.radbtnChgPath.Size = New System.Drawing.Size(73, 17)
        Me.radbtnChgPath.TabIndex = 9
        Me.radbtnChgPath.Text = "שנה נתיב"
        Me.ToolTip1.SetToolTip(Me.radbtnChgPath, "שנה נתיב - משנה נתיב בקובץ ראשי המשנה את מיקום קובץ ההרשאות.")
        Me.radbtnChgPath.UseVisualStyleBackColor = True
        '
        'txtBxUserId1
        '
        Me.txtBxUserId1.BackColor = System.Drawing.Color.White
        Me.txtBxUserId1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBxUserId1.Location = New System.Drawing.Point(10, 111)
        Me.txtBxUserId1.Mask = "00000"
        Me.txtBxUserId1.Name = "txtBxUserId1"
        Me.txtBxUserId1.Size = New System.Drawing.Size(76, 20)
        Me.txtBxUserId1.TabIndex = 17
        Me.txtBxUserId1.ValidatingType = GetType(Integer)
        '
        'btnChgUsr
        '
        Me.btnChgUsr.BackColor = System.Drawing.Color.LightGray
        Me.btnChgUsr.Location = New System.Drawing.Point(510, 62)
        Me.btnChgUsr.Name = "btnChgUsr"
        Me.btnChgUsr.Size = New System.Drawing.Size(89, 23)
        Me.btnChgUsr.TabIndex = 2
        Me.btnChgUsr.Text = "שם משתמש"
        Me.btnChgUsr.UseVisualStyleBackColor = False
        '
        'btnMacChange
        '
        Me.btnMacChange.BackColor = System.Drawing.Color.LightGray
        Me.btnMacChange.Location = New System.Drawing.Point(476, 19)
        Me.btnMacChange.Name = "btnMacChange"
        Me.btnMacChange.Size = New System.Drawing.Size(123, 23)
        Me.btnMacChange.TabIndex = 1
        Me.btnMacChange.Text = "שנה כותבת מחשב"
        Me.btnMacChange.UseVisualStyleBackColor = False
        '
        'txtBxPath
        '
        Me.txtBxPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBxPath.Location = New System.Drawing.Point(6, 91)
        Me.txtBxPath.Name = "txtBxPath"
        Me.txtBxPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBxPath.Size = New System.Drawing.Size(593, 20)
        Me.txtBxPath.TabIndex = 4
        '
        'ckbxChangeUsrid
        '
        Me.ckbxChangeUsrid.AutoSize = True
        Me.ckbxChangeUsrid.BackColor = System.Drawing.Color.LightGray
        Me.ckbxChangeUsrid.Location = New System.Drawing.Point(276, 66)
        Me.ckbxChangeUsrid.Name = "ckbxChangeUsrid"
        Me.ckbxChangeUsrid.Size = New System.Drawing.Size(148, 17)
        Me.ckbxChangeUsrid.TabIndex = 5
        Me.ckbxChangeUsrid.Text = "לחץ לשינוי שם משתמש"
        Me.ckbxChangeUsrid.UseVisualStyleBackColor = False
        '
        'txtBxUserId
        '
        Me.txtBxUserId.Location = New System.Drawing.Point(428, 62)
        Me.txtBxUserId.Mask = "00000"
        Me.txtBxUserId.Name = "txtBxUserId"
        Me.txtBxUserId.Size = New System.Drawing.Size(76, 20)
        Me.txtBxUserId.TabIndex = 6
        Me.txtBxUserId.ValidatingType = GetType(Integer)
        '
        'btnNewLicense
        '
        Me.btnNewLicense.BackColor = System.Drawing.Color.LightGray
        Me.btnNewLicense.Location = New System.Drawing.Point(335, 19)
        Me.btnNewLicense.Name = "btnNewLicense"
        Me.btnNewLicense.Size = New System.Drawing.Size(89, 23)
        Me.btnNewLicense.TabIndex = 7
        Me.btnNewLicense.Text = "רישיון חדש"
        Me.btnNewLicense.UseVisualStyleBackColor = False
        '
        'btnEditLSB_GIF
        '
        Me.btnEditLSB_GIF.BackColor = System.Drawing.Color.LightGray
        Me.btnEditLSB_GIF.Location = New System.Drawing.Point(6, 19)
        Me.btnEditLSB_GIF.Name = "btnEditLSB_GIF"
        Me.btnEditLSB_GIF.Size = New System.Drawing.Size(125, 23)
        Me.btnEditLSB_GIF.TabIndex = 8
        Me.btnEditLSB_GIF.Text = "ערוך הרשאות"
        Me.btnEditLSB_GIF.UseVisualStyleBackColor = False
        '
        'btnBuildLSB_GIF
        '
        Me.btnBuildLSB_GIF.BackColor = System.Drawing.Color.LightGray
        Me.btnBuildLSB_GIF.Location = New System.Drawing.Point(6, 66)
        Me.btnBuildLSB_GIF.Name = "btnBuildLSB_GIF"
        Me.btnBuildLSB_GIF.Size = New System.Drawing.Size(125, 23)
        Me.btnBuildLSB_GIF.TabIndex = 9
        Me.btnBuildLSB_GIF.Text = "שנה נתיב"
        Me.btnBuildLSB_GIF.UseVisualStyleBackColor = False
        '
        'VersionNumber
        '
        Me.VersionNumber.AutoSize = True
        Me.VersionNumber.Location = New System.Drawing.Point(12, 48)
        Me.VersionNumber.Name = "VersionNumber"
        Me.VersionNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VersionNumber.Size = New System.Drawing.Size(62, 13)
        Me.VersionNumber.TabIndex = 4
        Me.VersionNumber.Text = "Version No."
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'TripleSolneNor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(747, 520)
        Me.Controls.Add(Me.VersionNumber)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TripleSolneNor"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "Triple-A xChange Information"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControlMain.ResumeLayout(False)
        Me.InfoTab.ResumeLayout(False)
        Me.InfoTab.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.LicenseTab.ResumeLayout(False)
        Me.LicenseTab.PerformLayout()
        Me.tabPageSSI.ResumeLayout(False)
        Me.tabPageSSI.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMsgToclient As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TabControlMain As System.Windows.Forms.TabControl
    Friend WithEvents InfoTab As System.Windows.Forms.TabPage
    Friend WithEvents BtnSendErrEmailOutlook As System.Windows.Forms.Button
    Friend WithEvents btnCompInfo As System.Windows.Forms.Button
    Friend WithEvents SendBug As System.Windows.Forms.Button
    Friend WithEvents LicenseTab As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnChangeLicense As System.Windows.Forms.Button
    Friend WithEvents LicenseWarninglbl As System.Windows.Forms.Label
    Friend WithEvents btnRefreshModels As System.Windows.Forms.Button
    Friend WithEvents InstalledModels As System.Windows.Forms.Label
    Friend WithEvents ModelNames As System.Windows.Forms.Label
    Friend WithEvents CheckedListBoxLicense As System.Windows.Forms.CheckedListBox
    Friend WithEvents UnCheckedListBoxLicense As System.Windows.Forms.CheckedListBox
    Friend WithEvents tabPageSSI As System.Windows.Forms.TabPage
    Friend WithEvents txtBxUserId1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtBxPath1 As System.Windows.Forms.TextBox
    Friend WithEvents radbtnChgPath As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents radbtnEditLicense As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnChgUsr As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnChangeLicense As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnChgMacAdd As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnChgUsr As System.Windows.Forms.Button
    Friend WithEvents btnMacChange As System.Windows.Forms.Button
    Friend WithEvents txtBxPath As System.Windows.Forms.TextBox
    Friend WithEvents ckbxChangeUsrid As System.Windows.Forms.CheckBox
    Friend WithEvents txtBxUserId As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnNewLicense As System.Windows.Forms.Button
    Friend WithEvents btnEditLSB_GIF As System.Windows.Forms.Button
    Friend WithEvents btnBuildLSB_GIF As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckedListBoxUsers As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSendzipFiles As System.Windows.Forms.Button
    Friend WithEvents btnGetDirPath As System.Windows.Forms.Button
    Friend WithEvents btnCreatFTDSSI As System.Windows.Forms.Button
    Friend WithEvents btnReloadForm As System.Windows.Forms.Button
    Friend WithEvents VersionNumber As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
