<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPadSubmitter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPadSubmitter))
        Me.dtgSubmitWebsites = New System.Windows.Forms.DataGridView()
        Me.btnAddWebSite = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.dtgSoftwares = New System.Windows.Forms.DataGridView()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.txtSoftName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPadLocationUrl = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.btnSoftNamePaste = New System.Windows.Forms.Button()
        Me.btnEmailPaste = New System.Windows.Forms.Button()
        Me.btnPadUrlPaste = New System.Windows.Forms.Button()
        Me.txtNewWebsite = New System.Windows.Forms.TextBox()
        Me.btnOpenWebsite = New System.Windows.Forms.Button()
        Me.wbrInternet = New System.Windows.Forms.WebBrowser()
        Me.btnWebsiteUpdate = New System.Windows.Forms.Button()
        Me.lstWebsiteUpdated = New System.Windows.Forms.ListBox()
        Me.tlpAdsSide = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.picAd = New System.Windows.Forms.PictureBox()
        Me.lblAdTitle = New System.Windows.Forms.Label()
        Me.lblCurrentVersion = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAdClickHere = New System.Windows.Forms.LinkLabel()
        Me.lstAdsInSoftware = New System.Windows.Forms.ListBox()
        Me.picTitle = New System.Windows.Forms.PictureBox()
        Me.wbrContact = New System.Windows.Forms.WebBrowser()
        Me.tlpSoftwares = New System.Windows.Forms.TableLayoutPanel()
        Me.btnPadBuilderCom = New System.Windows.Forms.Button()
        Me.tlpWebsites = New System.Windows.Forms.TableLayoutPanel()
        Me.txtLogin = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.tmrTime = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dtgSubmitWebsites, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgSoftwares, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAdsSide.SuspendLayout()
        CType(Me.picAd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpSoftwares.SuspendLayout()
        Me.tlpWebsites.SuspendLayout()
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtgSubmitWebsites
        '
        Me.dtgSubmitWebsites.AllowUserToAddRows = False
        Me.dtgSubmitWebsites.AllowUserToDeleteRows = False
        Me.dtgSubmitWebsites.BackgroundColor = System.Drawing.Color.White
        Me.dtgSubmitWebsites.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tlpWebsites.SetColumnSpan(Me.dtgSubmitWebsites, 3)
        Me.dtgSubmitWebsites.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgSubmitWebsites.Location = New System.Drawing.Point(3, 3)
        Me.dtgSubmitWebsites.Name = "dtgSubmitWebsites"
        Me.dtgSubmitWebsites.Size = New System.Drawing.Size(527, 157)
        Me.dtgSubmitWebsites.TabIndex = 360
        '
        'btnAddWebSite
        '
        Me.btnAddWebSite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddWebSite.Location = New System.Drawing.Point(162, 192)
        Me.btnAddWebSite.Name = "btnAddWebSite"
        Me.btnAddWebSite.Size = New System.Drawing.Size(153, 23)
        Me.btnAddWebSite.TabIndex = 361
        Me.btnAddWebSite.Text = "Update Website Details"
        Me.btnAddWebSite.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.Location = New System.Drawing.Point(3, 218)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(95, 23)
        Me.btnSave.TabIndex = 362
        Me.btnSave.Text = "Save New Software"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'dtgSoftwares
        '
        Me.dtgSoftwares.AllowUserToAddRows = False
        Me.dtgSoftwares.AllowUserToDeleteRows = False
        Me.dtgSoftwares.BackgroundColor = System.Drawing.Color.White
        Me.dtgSoftwares.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tlpSoftwares.SetColumnSpan(Me.dtgSoftwares, 4)
        Me.dtgSoftwares.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgSoftwares.Location = New System.Drawing.Point(3, 3)
        Me.dtgSoftwares.Name = "dtgSoftwares"
        Me.dtgSoftwares.Size = New System.Drawing.Size(392, 122)
        Me.dtgSoftwares.TabIndex = 363
        '
        'btnUpdate
        '
        Me.btnUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdate.Location = New System.Drawing.Point(104, 218)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(96, 23)
        Me.btnUpdate.TabIndex = 364
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.Location = New System.Drawing.Point(206, 218)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(96, 23)
        Me.btnDelete.TabIndex = 365
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'txtSoftName
        '
        Me.txtSoftName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSoftName.Location = New System.Drawing.Point(104, 160)
        Me.txtSoftName.Name = "txtSoftName"
        Me.txtSoftName.Size = New System.Drawing.Size(96, 20)
        Me.txtSoftName.TabIndex = 366
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 157)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 29)
        Me.Label1.TabIndex = 367
        Me.Label1.Text = "Software Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 29)
        Me.Label2.TabIndex = 369
        Me.Label2.Text = "Pad Url:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPadLocationUrl
        '
        Me.txtPadLocationUrl.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtPadLocationUrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPadLocationUrl.Location = New System.Drawing.Point(104, 131)
        Me.txtPadLocationUrl.Name = "txtPadLocationUrl"
        Me.txtPadLocationUrl.Size = New System.Drawing.Size(96, 20)
        Me.txtPadLocationUrl.TabIndex = 368
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 186)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 29)
        Me.Label3.TabIndex = 371
        Me.Label3.Text = "Auther Email:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmail
        '
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.Location = New System.Drawing.Point(104, 189)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(96, 20)
        Me.txtEmail.TabIndex = 370
        '
        'btnSoftNamePaste
        '
        Me.btnSoftNamePaste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSoftNamePaste.Location = New System.Drawing.Point(206, 160)
        Me.btnSoftNamePaste.Name = "btnSoftNamePaste"
        Me.btnSoftNamePaste.Size = New System.Drawing.Size(96, 23)
        Me.btnSoftNamePaste.TabIndex = 372
        Me.btnSoftNamePaste.Text = "Paste"
        Me.btnSoftNamePaste.UseVisualStyleBackColor = True
        '
        'btnEmailPaste
        '
        Me.btnEmailPaste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEmailPaste.Location = New System.Drawing.Point(206, 189)
        Me.btnEmailPaste.Name = "btnEmailPaste"
        Me.btnEmailPaste.Size = New System.Drawing.Size(96, 23)
        Me.btnEmailPaste.TabIndex = 373
        Me.btnEmailPaste.Text = "Paste"
        Me.btnEmailPaste.UseVisualStyleBackColor = True
        '
        'btnPadUrlPaste
        '
        Me.btnPadUrlPaste.BackColor = System.Drawing.Color.Yellow
        Me.tlpSoftwares.SetColumnSpan(Me.btnPadUrlPaste, 2)
        Me.btnPadUrlPaste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPadUrlPaste.Location = New System.Drawing.Point(206, 131)
        Me.btnPadUrlPaste.Name = "btnPadUrlPaste"
        Me.btnPadUrlPaste.Size = New System.Drawing.Size(189, 23)
        Me.btnPadUrlPaste.TabIndex = 374
        Me.btnPadUrlPaste.Text = "Paste"
        Me.btnPadUrlPaste.UseVisualStyleBackColor = False
        '
        'txtNewWebsite
        '
        Me.txtNewWebsite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNewWebsite.Location = New System.Drawing.Point(3, 166)
        Me.txtNewWebsite.Name = "txtNewWebsite"
        Me.txtNewWebsite.Size = New System.Drawing.Size(153, 20)
        Me.txtNewWebsite.TabIndex = 375
        '
        'btnOpenWebsite
        '
        Me.btnOpenWebsite.BackColor = System.Drawing.Color.Yellow
        Me.btnOpenWebsite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOpenWebsite.Location = New System.Drawing.Point(3, 192)
        Me.btnOpenWebsite.Name = "btnOpenWebsite"
        Me.btnOpenWebsite.Size = New System.Drawing.Size(153, 23)
        Me.btnOpenWebsite.TabIndex = 376
        Me.btnOpenWebsite.Text = "Open Website"
        Me.btnOpenWebsite.UseVisualStyleBackColor = False
        '
        'wbrInternet
        '
        Me.tlpMain.SetColumnSpan(Me.wbrInternet, 3)
        Me.wbrInternet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbrInternet.Location = New System.Drawing.Point(3, 323)
        Me.wbrInternet.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrInternet.Name = "wbrInternet"
        Me.wbrInternet.ScriptErrorsSuppressed = True
        Me.wbrInternet.Size = New System.Drawing.Size(1343, 513)
        Me.wbrInternet.TabIndex = 377
        '
        'btnWebsiteUpdate
        '
        Me.btnWebsiteUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnWebsiteUpdate.Enabled = False
        Me.btnWebsiteUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnWebsiteUpdate.ForeColor = System.Drawing.Color.Red
        Me.btnWebsiteUpdate.Location = New System.Drawing.Point(321, 192)
        Me.btnWebsiteUpdate.Name = "btnWebsiteUpdate"
        Me.btnWebsiteUpdate.Size = New System.Drawing.Size(209, 23)
        Me.btnWebsiteUpdate.TabIndex = 378
        Me.btnWebsiteUpdate.Text = "Click to Update Websites"
        Me.btnWebsiteUpdate.UseVisualStyleBackColor = True
        '
        'lstWebsiteUpdated
        '
        Me.lstWebsiteUpdated.FormattingEnabled = True
        Me.lstWebsiteUpdated.Location = New System.Drawing.Point(3, 221)
        Me.lstWebsiteUpdated.Name = "lstWebsiteUpdated"
        Me.lstWebsiteUpdated.Size = New System.Drawing.Size(75, 17)
        Me.lstWebsiteUpdated.TabIndex = 379
        '
        'tlpAdsSide
        '
        Me.tlpAdsSide.BackColor = System.Drawing.Color.White
        Me.tlpAdsSide.ColumnCount = 2
        Me.tlpAdsSide.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpAdsSide.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpAdsSide.Controls.Add(Me.lblTime, 0, 2)
        Me.tlpAdsSide.Controls.Add(Me.picAd, 1, 0)
        Me.tlpAdsSide.Controls.Add(Me.lblAdTitle, 0, 0)
        Me.tlpAdsSide.Controls.Add(Me.lblCurrentVersion, 1, 3)
        Me.tlpAdsSide.Controls.Add(Me.Label4, 0, 3)
        Me.tlpAdsSide.Controls.Add(Me.lblAdClickHere, 0, 1)
        Me.tlpAdsSide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpAdsSide.Location = New System.Drawing.Point(946, 73)
        Me.tlpAdsSide.Name = "tlpAdsSide"
        Me.tlpAdsSide.RowCount = 4
        Me.tlpAdsSide.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAdsSide.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAdsSide.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAdsSide.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAdsSide.Size = New System.Drawing.Size(400, 244)
        Me.tlpAdsSide.TabIndex = 380
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTime.Location = New System.Drawing.Point(3, 218)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(194, 13)
        Me.lblTime.TabIndex = 386
        Me.lblTime.Text = "00.00.00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picAd
        '
        Me.picAd.BackColor = System.Drawing.Color.Transparent
        Me.picAd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAd.Location = New System.Drawing.Point(203, 3)
        Me.picAd.Name = "picAd"
        Me.tlpAdsSide.SetRowSpan(Me.picAd, 3)
        Me.picAd.Size = New System.Drawing.Size(194, 225)
        Me.picAd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAd.TabIndex = 363
        Me.picAd.TabStop = False
        '
        'lblAdTitle
        '
        Me.lblAdTitle.AutoSize = True
        Me.lblAdTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAdTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAdTitle.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblAdTitle.Location = New System.Drawing.Point(3, 0)
        Me.lblAdTitle.Name = "lblAdTitle"
        Me.lblAdTitle.Size = New System.Drawing.Size(194, 201)
        Me.lblAdTitle.TabIndex = 346
        Me.lblAdTitle.Text = "Just For You"
        Me.lblAdTitle.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCurrentVersion
        '
        Me.lblCurrentVersion.AutoSize = True
        Me.lblCurrentVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCurrentVersion.Location = New System.Drawing.Point(203, 231)
        Me.lblCurrentVersion.Name = "lblCurrentVersion"
        Me.lblCurrentVersion.Size = New System.Drawing.Size(194, 13)
        Me.lblCurrentVersion.TabIndex = 385
        Me.lblCurrentVersion.Text = "0.0.0.0"
        Me.lblCurrentVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(3, 231)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(194, 13)
        Me.Label4.TabIndex = 384
        Me.Label4.Text = "Version:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAdClickHere
        '
        Me.lblAdClickHere.AutoSize = True
        Me.lblAdClickHere.BackColor = System.Drawing.Color.Transparent
        Me.lblAdClickHere.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAdClickHere.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAdClickHere.Location = New System.Drawing.Point(3, 201)
        Me.lblAdClickHere.Name = "lblAdClickHere"
        Me.lblAdClickHere.Size = New System.Drawing.Size(194, 17)
        Me.lblAdClickHere.TabIndex = 345
        Me.lblAdClickHere.TabStop = True
        Me.lblAdClickHere.Text = "Click Here!!!"
        Me.lblAdClickHere.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstAdsInSoftware
        '
        Me.lstAdsInSoftware.FormattingEnabled = True
        Me.lstAdsInSoftware.Location = New System.Drawing.Point(162, 221)
        Me.lstAdsInSoftware.Name = "lstAdsInSoftware"
        Me.lstAdsInSoftware.Size = New System.Drawing.Size(87, 17)
        Me.lstAdsInSoftware.TabIndex = 381
        '
        'picTitle
        '
        Me.tlpMain.SetColumnSpan(Me.picTitle, 3)
        Me.picTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picTitle.Image = My.Resources.Resources.Title
        Me.picTitle.Location = New System.Drawing.Point(3, 3)
        Me.picTitle.Name = "picTitle"
        Me.picTitle.Size = New System.Drawing.Size(1343, 64)
        Me.picTitle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle.TabIndex = 382
        Me.picTitle.TabStop = False
        '
        'wbrContact
        '
        Me.wbrContact.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wbrContact.Location = New System.Drawing.Point(321, 221)
        Me.wbrContact.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrContact.Name = "wbrContact"
        Me.wbrContact.ScriptErrorsSuppressed = True
        Me.wbrContact.Size = New System.Drawing.Size(209, 20)
        Me.wbrContact.TabIndex = 383
        '
        'tlpSoftwares
        '
        Me.tlpSoftwares.BackColor = System.Drawing.Color.Linen
        Me.tlpSoftwares.ColumnCount = 4
        Me.tlpSoftwares.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33332!))
        Me.tlpSoftwares.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpSoftwares.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpSoftwares.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.tlpSoftwares.Controls.Add(Me.btnPadBuilderCom, 3, 2)
        Me.tlpSoftwares.Controls.Add(Me.dtgSoftwares, 0, 0)
        Me.tlpSoftwares.Controls.Add(Me.Label1, 0, 2)
        Me.tlpSoftwares.Controls.Add(Me.txtSoftName, 1, 2)
        Me.tlpSoftwares.Controls.Add(Me.btnSoftNamePaste, 2, 2)
        Me.tlpSoftwares.Controls.Add(Me.Label2, 0, 1)
        Me.tlpSoftwares.Controls.Add(Me.txtPadLocationUrl, 1, 1)
        Me.tlpSoftwares.Controls.Add(Me.btnPadUrlPaste, 2, 1)
        Me.tlpSoftwares.Controls.Add(Me.Label3, 0, 3)
        Me.tlpSoftwares.Controls.Add(Me.txtEmail, 1, 3)
        Me.tlpSoftwares.Controls.Add(Me.btnEmailPaste, 2, 3)
        Me.tlpSoftwares.Controls.Add(Me.btnSave, 0, 4)
        Me.tlpSoftwares.Controls.Add(Me.btnUpdate, 1, 4)
        Me.tlpSoftwares.Controls.Add(Me.btnDelete, 2, 4)
        Me.tlpSoftwares.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSoftwares.Location = New System.Drawing.Point(3, 73)
        Me.tlpSoftwares.Name = "tlpSoftwares"
        Me.tlpSoftwares.RowCount = 5
        Me.tlpSoftwares.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSoftwares.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSoftwares.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSoftwares.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSoftwares.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSoftwares.Size = New System.Drawing.Size(398, 244)
        Me.tlpSoftwares.TabIndex = 386
        '
        'btnPadBuilderCom
        '
        Me.btnPadBuilderCom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPadBuilderCom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnPadBuilderCom.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.btnPadBuilderCom.Location = New System.Drawing.Point(308, 160)
        Me.btnPadBuilderCom.Name = "btnPadBuilderCom"
        Me.tlpSoftwares.SetRowSpan(Me.btnPadBuilderCom, 3)
        Me.btnPadBuilderCom.Size = New System.Drawing.Size(87, 81)
        Me.btnPadBuilderCom.TabIndex = 375
        Me.btnPadBuilderCom.Text = "Click Here To Create or Update Your Pad File"
        Me.btnPadBuilderCom.UseVisualStyleBackColor = True
        '
        'tlpWebsites
        '
        Me.tlpWebsites.BackColor = System.Drawing.Color.PeachPuff
        Me.tlpWebsites.ColumnCount = 3
        Me.tlpWebsites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpWebsites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpWebsites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpWebsites.Controls.Add(Me.txtLogin, 2, 1)
        Me.tlpWebsites.Controls.Add(Me.Label5, 1, 1)
        Me.tlpWebsites.Controls.Add(Me.dtgSubmitWebsites, 0, 0)
        Me.tlpWebsites.Controls.Add(Me.txtNewWebsite, 0, 1)
        Me.tlpWebsites.Controls.Add(Me.btnOpenWebsite, 0, 2)
        Me.tlpWebsites.Controls.Add(Me.btnAddWebSite, 1, 2)
        Me.tlpWebsites.Controls.Add(Me.wbrContact, 2, 3)
        Me.tlpWebsites.Controls.Add(Me.btnWebsiteUpdate, 2, 2)
        Me.tlpWebsites.Controls.Add(Me.lstWebsiteUpdated, 0, 3)
        Me.tlpWebsites.Controls.Add(Me.lstAdsInSoftware, 1, 3)
        Me.tlpWebsites.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpWebsites.Location = New System.Drawing.Point(407, 73)
        Me.tlpWebsites.Name = "tlpWebsites"
        Me.tlpWebsites.RowCount = 4
        Me.tlpWebsites.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpWebsites.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpWebsites.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpWebsites.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpWebsites.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpWebsites.Size = New System.Drawing.Size(533, 244)
        Me.tlpWebsites.TabIndex = 387
        '
        'txtLogin
        '
        Me.txtLogin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLogin.Location = New System.Drawing.Point(321, 166)
        Me.txtLogin.Name = "txtLogin"
        Me.txtLogin.Size = New System.Drawing.Size(209, 20)
        Me.txtLogin.TabIndex = 385
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(162, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 26)
        Me.Label5.TabIndex = 384
        Me.Label5.Text = "Login and Password Details:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tlpMain
        '
        Me.tlpMain.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpMain.Controls.Add(Me.picTitle, 0, 0)
        Me.tlpMain.Controls.Add(Me.wbrInternet, 0, 2)
        Me.tlpMain.Controls.Add(Me.tlpAdsSide, 2, 1)
        Me.tlpMain.Controls.Add(Me.tlpWebsites, 1, 1)
        Me.tlpMain.Controls.Add(Me.tlpSoftwares, 0, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Size = New System.Drawing.Size(1349, 839)
        Me.tlpMain.TabIndex = 388
        '
        'tmrTime
        '
        Me.tmrTime.Enabled = True
        Me.tmrTime.Interval = 1000
        '
        'frmPadSubmitter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1349, 839)
        Me.Controls.Add(Me.tlpMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPadSubmitter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Free Pad Submitter Software"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dtgSubmitWebsites, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgSoftwares, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAdsSide.ResumeLayout(False)
        Me.tlpAdsSide.PerformLayout()
        CType(Me.picAd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpSoftwares.ResumeLayout(False)
        Me.tlpSoftwares.PerformLayout()
        Me.tlpWebsites.ResumeLayout(False)
        Me.tlpWebsites.PerformLayout()
        Me.tlpMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtgSubmitWebsites As System.Windows.Forms.DataGridView
    Friend WithEvents btnAddWebSite As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents dtgSoftwares As System.Windows.Forms.DataGridView
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents txtSoftName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPadLocationUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents btnSoftNamePaste As System.Windows.Forms.Button
    Friend WithEvents btnEmailPaste As System.Windows.Forms.Button
    Friend WithEvents btnPadUrlPaste As System.Windows.Forms.Button
    Friend WithEvents txtNewWebsite As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenWebsite As System.Windows.Forms.Button
    Friend WithEvents wbrInternet As System.Windows.Forms.WebBrowser
    Friend WithEvents btnWebsiteUpdate As System.Windows.Forms.Button
    Friend WithEvents lstWebsiteUpdated As System.Windows.Forms.ListBox
    Friend WithEvents tlpAdsSide As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents picAd As System.Windows.Forms.PictureBox
    Friend WithEvents lblAdTitle As System.Windows.Forms.Label
    Friend WithEvents lblAdClickHere As System.Windows.Forms.LinkLabel
    Friend WithEvents lstAdsInSoftware As System.Windows.Forms.ListBox
    Friend WithEvents picTitle As System.Windows.Forms.PictureBox
    Friend WithEvents wbrContact As System.Windows.Forms.WebBrowser
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCurrentVersion As System.Windows.Forms.Label
    Friend WithEvents tlpWebsites As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpSoftwares As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnPadBuilderCom As System.Windows.Forms.Button
    Friend WithEvents txtLogin As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents tmrTime As System.Windows.Forms.Timer
End Class
