Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_main
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_main))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tstrip_close = New System.Windows.Forms.ToolStripButton
        Me.tstrip_save = New System.Windows.Forms.ToolStripButton
        Me.tstrip_createreadme = New System.Windows.Forms.ToolStripButton
        Me.tstrip_about = New System.Windows.Forms.ToolStripButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.historygrid = New System.Windows.Forms.DataGridView
        Me.num_lenght = New System.Windows.Forms.NumericUpDown
        Me.lbl_lenght = New System.Windows.Forms.Label
        Me.lbl_description = New System.Windows.Forms.Label
        Me.txt_description = New System.Windows.Forms.TextBox
        Me.lbl_requirements = New System.Windows.Forms.Label
        Me.combo_requirements = New System.Windows.Forms.ComboBox
        Me.dtpick_releasedate = New System.Windows.Forms.DateTimePicker
        Me.lbl_releasedate = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_version = New System.Windows.Forms.Label
        Me.txt_version = New System.Windows.Forms.TextBox
        Me.lbl_filename = New System.Windows.Forms.Label
        Me.txt_filename = New System.Windows.Forms.TextBox
        Me.lbl_authorinfo = New System.Windows.Forms.Label
        Me.txt_authorinfo = New System.Windows.Forms.TextBox
        Me.lbl_authorhomepage = New System.Windows.Forms.Label
        Me.txt_authorhomepage = New System.Windows.Forms.TextBox
        Me.lbl_authoremail = New System.Windows.Forms.Label
        Me.txt_authoremail = New System.Windows.Forms.TextBox
        Me.txt_author = New System.Windows.Forms.TextBox
        Me.lbl_author = New System.Windows.Forms.Label
        Me.lbl_trackname = New System.Windows.Forms.Label
        Me.txt_trackname = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lbl_additionalinfos = New System.Windows.Forms.Label
        Me.txt_additionalinfo = New System.Windows.Forms.TextBox
        Me.lbl_objects = New System.Windows.Forms.Label
        Me.num_objects = New System.Windows.Forms.NumericUpDown
        Me.lbl_knownbugs = New System.Windows.Forms.Label
        Me.txt_knownbugs = New System.Windows.Forms.TextBox
        Me.num_buildtime = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_buildtime = New System.Windows.Forms.Label
        Me.lbl_programs = New System.Windows.Forms.Label
        Me.txt_programs = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.check_includereadme = New System.Windows.Forms.CheckBox
        Me.check_distribute = New System.Windows.Forms.CheckBox
        Me.check_addons = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txt_preview = New System.Windows.Forms.TextBox
        Me.savedialog = New System.Windows.Forms.SaveFileDialog
        Me.lbl_History = New System.Windows.Forms.Label
        Me.releasedate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.historygrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_lenght, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.num_objects, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_buildtime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrip_close, Me.tstrip_save, Me.tstrip_createreadme, Me.tstrip_about})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(624, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tstrip_close
        '
        Me.tstrip_close.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tstrip_close.Image = CType(resources.GetObject("tstrip_close.Image"), System.Drawing.Image)
        Me.tstrip_close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrip_close.Name = "tstrip_close"
        Me.tstrip_close.Size = New System.Drawing.Size(23, 22)
        Me.tstrip_close.Text = "Exit"
        '
        'tstrip_save
        '
        Me.tstrip_save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tstrip_save.Enabled = False
        Me.tstrip_save.Image = CType(resources.GetObject("tstrip_save.Image"), System.Drawing.Image)
        Me.tstrip_save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrip_save.Name = "tstrip_save"
        Me.tstrip_save.Size = New System.Drawing.Size(23, 22)
        Me.tstrip_save.Text = "Save created Readme"
        '
        'tstrip_createreadme
        '
        Me.tstrip_createreadme.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tstrip_createreadme.Image = CType(resources.GetObject("tstrip_createreadme.Image"), System.Drawing.Image)
        Me.tstrip_createreadme.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrip_createreadme.Name = "tstrip_createreadme"
        Me.tstrip_createreadme.Size = New System.Drawing.Size(23, 22)
        Me.tstrip_createreadme.Text = "Create Readme"
        '
        'tstrip_about
        '
        Me.tstrip_about.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tstrip_about.Image = CType(resources.GetObject("tstrip_about.Image"), System.Drawing.Image)
        Me.tstrip_about.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrip_about.Name = "tstrip_about"
        Me.tstrip_about.Size = New System.Drawing.Size(23, 22)
        Me.tstrip_about.Text = "About"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 28)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(600, 402)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lbl_History)
        Me.TabPage1.Controls.Add(Me.historygrid)
        Me.TabPage1.Controls.Add(Me.num_lenght)
        Me.TabPage1.Controls.Add(Me.lbl_lenght)
        Me.TabPage1.Controls.Add(Me.lbl_description)
        Me.TabPage1.Controls.Add(Me.txt_description)
        Me.TabPage1.Controls.Add(Me.lbl_requirements)
        Me.TabPage1.Controls.Add(Me.combo_requirements)
        Me.TabPage1.Controls.Add(Me.dtpick_releasedate)
        Me.TabPage1.Controls.Add(Me.lbl_releasedate)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.lbl_version)
        Me.TabPage1.Controls.Add(Me.txt_version)
        Me.TabPage1.Controls.Add(Me.lbl_filename)
        Me.TabPage1.Controls.Add(Me.txt_filename)
        Me.TabPage1.Controls.Add(Me.lbl_authorinfo)
        Me.TabPage1.Controls.Add(Me.txt_authorinfo)
        Me.TabPage1.Controls.Add(Me.lbl_authorhomepage)
        Me.TabPage1.Controls.Add(Me.txt_authorhomepage)
        Me.TabPage1.Controls.Add(Me.lbl_authoremail)
        Me.TabPage1.Controls.Add(Me.txt_authoremail)
        Me.TabPage1.Controls.Add(Me.txt_author)
        Me.TabPage1.Controls.Add(Me.lbl_author)
        Me.TabPage1.Controls.Add(Me.lbl_trackname)
        Me.TabPage1.Controls.Add(Me.txt_trackname)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(592, 376)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General Information"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'historygrid
        '
        Me.historygrid.AllowUserToResizeColumns = False
        Me.historygrid.AllowUserToResizeRows = False
        Me.historygrid.BackgroundColor = System.Drawing.Color.White
        Me.historygrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.historygrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.historygrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.releasedate, Me.description})
        Me.historygrid.Location = New System.Drawing.Point(287, 53)
        Me.historygrid.Name = "historygrid"
        Me.historygrid.Size = New System.Drawing.Size(299, 126)
        Me.historygrid.TabIndex = 27
        '
        'num_lenght
        '
        Me.num_lenght.Location = New System.Drawing.Point(103, 53)
        Me.num_lenght.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.num_lenght.Name = "num_lenght"
        Me.num_lenght.Size = New System.Drawing.Size(60, 20)
        Me.num_lenght.TabIndex = 1
        '
        'lbl_lenght
        '
        Me.lbl_lenght.AutoSize = True
        Me.lbl_lenght.Location = New System.Drawing.Point(6, 55)
        Me.lbl_lenght.Name = "lbl_lenght"
        Me.lbl_lenght.Size = New System.Drawing.Size(67, 13)
        Me.lbl_lenght.TabIndex = 26
        Me.lbl_lenght.Text = "Track lenght"
        '
        'lbl_description
        '
        Me.lbl_description.AutoSize = True
        Me.lbl_description.Location = New System.Drawing.Point(6, 345)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(60, 13)
        Me.lbl_description.TabIndex = 24
        Me.lbl_description.Text = "Description"
        '
        'txt_description
        '
        Me.txt_description.Location = New System.Drawing.Point(103, 345)
        Me.txt_description.MaxLength = 60
        Me.txt_description.Name = "txt_description"
        Me.txt_description.Size = New System.Drawing.Size(166, 20)
        Me.txt_description.TabIndex = 11
        '
        'lbl_requirements
        '
        Me.lbl_requirements.AutoSize = True
        Me.lbl_requirements.Location = New System.Drawing.Point(6, 292)
        Me.lbl_requirements.Name = "lbl_requirements"
        Me.lbl_requirements.Size = New System.Drawing.Size(72, 13)
        Me.lbl_requirements.TabIndex = 21
        Me.lbl_requirements.Text = "Requirements"
        '
        'combo_requirements
        '
        Me.combo_requirements.FormattingEnabled = True
        Me.combo_requirements.Items.AddRange(New Object() {"GeneRally 1.03", "GeneRally 1.05"})
        Me.combo_requirements.Location = New System.Drawing.Point(103, 292)
        Me.combo_requirements.MaxLength = 60
        Me.combo_requirements.Name = "combo_requirements"
        Me.combo_requirements.Size = New System.Drawing.Size(166, 21)
        Me.combo_requirements.TabIndex = 10
        '
        'dtpick_releasedate
        '
        Me.dtpick_releasedate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpick_releasedate.Location = New System.Drawing.Point(103, 266)
        Me.dtpick_releasedate.Name = "dtpick_releasedate"
        Me.dtpick_releasedate.Size = New System.Drawing.Size(166, 20)
        Me.dtpick_releasedate.TabIndex = 9
        '
        'lbl_releasedate
        '
        Me.lbl_releasedate.AutoSize = True
        Me.lbl_releasedate.Location = New System.Drawing.Point(6, 266)
        Me.lbl_releasedate.Name = "lbl_releasedate"
        Me.lbl_releasedate.Size = New System.Drawing.Size(72, 13)
        Me.lbl_releasedate.TabIndex = 18
        Me.lbl_releasedate.Text = "Release Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(100, 244)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "v."
        '
        'lbl_version
        '
        Me.lbl_version.AutoSize = True
        Me.lbl_version.Location = New System.Drawing.Point(6, 237)
        Me.lbl_version.Name = "lbl_version"
        Me.lbl_version.Size = New System.Drawing.Size(42, 13)
        Me.lbl_version.TabIndex = 16
        Me.lbl_version.Text = "Version"
        '
        'txt_version
        '
        Me.txt_version.Location = New System.Drawing.Point(122, 237)
        Me.txt_version.MaxLength = 60
        Me.txt_version.Name = "txt_version"
        Me.txt_version.Size = New System.Drawing.Size(147, 20)
        Me.txt_version.TabIndex = 7
        '
        'lbl_filename
        '
        Me.lbl_filename.AutoSize = True
        Me.lbl_filename.Location = New System.Drawing.Point(6, 211)
        Me.lbl_filename.Name = "lbl_filename"
        Me.lbl_filename.Size = New System.Drawing.Size(54, 13)
        Me.lbl_filename.TabIndex = 14
        Me.lbl_filename.Text = "File Name"
        '
        'txt_filename
        '
        Me.txt_filename.Location = New System.Drawing.Point(103, 211)
        Me.txt_filename.MaxLength = 60
        Me.txt_filename.Name = "txt_filename"
        Me.txt_filename.Size = New System.Drawing.Size(166, 20)
        Me.txt_filename.TabIndex = 6
        '
        'lbl_authorinfo
        '
        Me.lbl_authorinfo.AutoSize = True
        Me.lbl_authorinfo.Location = New System.Drawing.Point(6, 159)
        Me.lbl_authorinfo.Name = "lbl_authorinfo"
        Me.lbl_authorinfo.Size = New System.Drawing.Size(59, 13)
        Me.lbl_authorinfo.TabIndex = 11
        Me.lbl_authorinfo.Text = "Author Info"
        '
        'txt_authorinfo
        '
        Me.txt_authorinfo.Location = New System.Drawing.Point(103, 159)
        Me.txt_authorinfo.MaxLength = 60
        Me.txt_authorinfo.Name = "txt_authorinfo"
        Me.txt_authorinfo.Size = New System.Drawing.Size(166, 20)
        Me.txt_authorinfo.TabIndex = 5
        '
        'lbl_authorhomepage
        '
        Me.lbl_authorhomepage.AutoSize = True
        Me.lbl_authorhomepage.Location = New System.Drawing.Point(6, 133)
        Me.lbl_authorhomepage.Name = "lbl_authorhomepage"
        Me.lbl_authorhomepage.Size = New System.Drawing.Size(93, 13)
        Me.lbl_authorhomepage.TabIndex = 9
        Me.lbl_authorhomepage.Text = "Author Homepage"
        '
        'txt_authorhomepage
        '
        Me.txt_authorhomepage.Location = New System.Drawing.Point(103, 133)
        Me.txt_authorhomepage.MaxLength = 60
        Me.txt_authorhomepage.Name = "txt_authorhomepage"
        Me.txt_authorhomepage.Size = New System.Drawing.Size(166, 20)
        Me.txt_authorhomepage.TabIndex = 4
        '
        'lbl_authoremail
        '
        Me.lbl_authoremail.AutoSize = True
        Me.lbl_authoremail.Location = New System.Drawing.Point(6, 107)
        Me.lbl_authoremail.Name = "lbl_authoremail"
        Me.lbl_authoremail.Size = New System.Drawing.Size(66, 13)
        Me.lbl_authoremail.TabIndex = 7
        Me.lbl_authoremail.Text = "Author Email"
        '
        'txt_authoremail
        '
        Me.txt_authoremail.Location = New System.Drawing.Point(103, 107)
        Me.txt_authoremail.MaxLength = 60
        Me.txt_authoremail.Name = "txt_authoremail"
        Me.txt_authoremail.Size = New System.Drawing.Size(166, 20)
        Me.txt_authoremail.TabIndex = 3
        '
        'txt_author
        '
        Me.txt_author.Location = New System.Drawing.Point(103, 81)
        Me.txt_author.MaxLength = 60
        Me.txt_author.Name = "txt_author"
        Me.txt_author.Size = New System.Drawing.Size(166, 20)
        Me.txt_author.TabIndex = 2
        '
        'lbl_author
        '
        Me.lbl_author.AutoSize = True
        Me.lbl_author.Location = New System.Drawing.Point(6, 81)
        Me.lbl_author.Name = "lbl_author"
        Me.lbl_author.Size = New System.Drawing.Size(38, 13)
        Me.lbl_author.TabIndex = 4
        Me.lbl_author.Text = "Author"
        '
        'lbl_trackname
        '
        Me.lbl_trackname.AutoSize = True
        Me.lbl_trackname.Location = New System.Drawing.Point(6, 29)
        Me.lbl_trackname.Name = "lbl_trackname"
        Me.lbl_trackname.Size = New System.Drawing.Size(66, 13)
        Me.lbl_trackname.TabIndex = 3
        Me.lbl_trackname.Text = "Track Name"
        '
        'txt_trackname
        '
        Me.txt_trackname.Location = New System.Drawing.Point(103, 29)
        Me.txt_trackname.MaxLength = 60
        Me.txt_trackname.Name = "txt_trackname"
        Me.txt_trackname.Size = New System.Drawing.Size(166, 20)
        Me.txt_trackname.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lbl_additionalinfos)
        Me.TabPage2.Controls.Add(Me.txt_additionalinfo)
        Me.TabPage2.Controls.Add(Me.lbl_objects)
        Me.TabPage2.Controls.Add(Me.num_objects)
        Me.TabPage2.Controls.Add(Me.lbl_knownbugs)
        Me.TabPage2.Controls.Add(Me.txt_knownbugs)
        Me.TabPage2.Controls.Add(Me.num_buildtime)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.lbl_buildtime)
        Me.TabPage2.Controls.Add(Me.lbl_programs)
        Me.TabPage2.Controls.Add(Me.txt_programs)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(592, 376)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Build Information"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lbl_additionalinfos
        '
        Me.lbl_additionalinfos.AutoSize = True
        Me.lbl_additionalinfos.Location = New System.Drawing.Point(6, 133)
        Me.lbl_additionalinfos.Name = "lbl_additionalinfos"
        Me.lbl_additionalinfos.Size = New System.Drawing.Size(79, 13)
        Me.lbl_additionalinfos.TabIndex = 17
        Me.lbl_additionalinfos.Text = "Additional Infos"
        '
        'txt_additionalinfo
        '
        Me.txt_additionalinfo.Location = New System.Drawing.Point(103, 133)
        Me.txt_additionalinfo.MaxLength = 60
        Me.txt_additionalinfo.Name = "txt_additionalinfo"
        Me.txt_additionalinfo.Size = New System.Drawing.Size(166, 20)
        Me.txt_additionalinfo.TabIndex = 16
        '
        'lbl_objects
        '
        Me.lbl_objects.AutoSize = True
        Me.lbl_objects.Location = New System.Drawing.Point(6, 107)
        Me.lbl_objects.Name = "lbl_objects"
        Me.lbl_objects.Size = New System.Drawing.Size(43, 13)
        Me.lbl_objects.TabIndex = 15
        Me.lbl_objects.Text = "Objects"
        '
        'num_objects
        '
        Me.num_objects.Location = New System.Drawing.Point(103, 107)
        Me.num_objects.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.num_objects.Name = "num_objects"
        Me.num_objects.Size = New System.Drawing.Size(60, 20)
        Me.num_objects.TabIndex = 14
        '
        'lbl_knownbugs
        '
        Me.lbl_knownbugs.AutoSize = True
        Me.lbl_knownbugs.Location = New System.Drawing.Point(6, 81)
        Me.lbl_knownbugs.Name = "lbl_knownbugs"
        Me.lbl_knownbugs.Size = New System.Drawing.Size(66, 13)
        Me.lbl_knownbugs.TabIndex = 13
        Me.lbl_knownbugs.Text = "Known bugs"
        '
        'txt_knownbugs
        '
        Me.txt_knownbugs.Location = New System.Drawing.Point(103, 81)
        Me.txt_knownbugs.MaxLength = 60
        Me.txt_knownbugs.Name = "txt_knownbugs"
        Me.txt_knownbugs.Size = New System.Drawing.Size(166, 20)
        Me.txt_knownbugs.TabIndex = 12
        '
        'num_buildtime
        '
        Me.num_buildtime.Location = New System.Drawing.Point(103, 53)
        Me.num_buildtime.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.num_buildtime.Name = "num_buildtime"
        Me.num_buildtime.Size = New System.Drawing.Size(60, 20)
        Me.num_buildtime.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(168, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "hours"
        '
        'lbl_buildtime
        '
        Me.lbl_buildtime.AutoSize = True
        Me.lbl_buildtime.Location = New System.Drawing.Point(6, 55)
        Me.lbl_buildtime.Name = "lbl_buildtime"
        Me.lbl_buildtime.Size = New System.Drawing.Size(52, 13)
        Me.lbl_buildtime.TabIndex = 9
        Me.lbl_buildtime.Text = "Build time"
        '
        'lbl_programs
        '
        Me.lbl_programs.AutoSize = True
        Me.lbl_programs.Location = New System.Drawing.Point(6, 29)
        Me.lbl_programs.Name = "lbl_programs"
        Me.lbl_programs.Size = New System.Drawing.Size(77, 13)
        Me.lbl_programs.TabIndex = 7
        Me.lbl_programs.Text = "Programs used"
        '
        'txt_programs
        '
        Me.txt_programs.Location = New System.Drawing.Point(103, 29)
        Me.txt_programs.MaxLength = 60
        Me.txt_programs.Name = "txt_programs"
        Me.txt_programs.Size = New System.Drawing.Size(166, 20)
        Me.txt_programs.TabIndex = 6
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.check_includereadme)
        Me.TabPage3.Controls.Add(Me.check_distribute)
        Me.TabPage3.Controls.Add(Me.check_addons)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(592, 376)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Copyright / Permissions"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'check_includereadme
        '
        Me.check_includereadme.AutoSize = True
        Me.check_includereadme.Location = New System.Drawing.Point(42, 78)
        Me.check_includereadme.Name = "check_includereadme"
        Me.check_includereadme.Size = New System.Drawing.Size(146, 17)
        Me.check_includereadme.TabIndex = 2
        Me.check_includereadme.Text = "if this Readme is included"
        Me.check_includereadme.UseVisualStyleBackColor = True
        '
        'check_distribute
        '
        Me.check_distribute.AutoSize = True
        Me.check_distribute.Location = New System.Drawing.Point(25, 55)
        Me.check_distribute.Name = "check_distribute"
        Me.check_distribute.Size = New System.Drawing.Size(154, 17)
        Me.check_distribute.TabIndex = 1
        Me.check_distribute.Text = "Allow distributing this Track"
        Me.check_distribute.UseVisualStyleBackColor = True
        '
        'check_addons
        '
        Me.check_addons.AutoSize = True
        Me.check_addons.Location = New System.Drawing.Point(25, 32)
        Me.check_addons.Name = "check_addons"
        Me.check_addons.Size = New System.Drawing.Size(297, 17)
        Me.check_addons.TabIndex = 0
        Me.check_addons.Text = "Allow using this track as a base to build additional addons"
        Me.check_addons.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txt_preview)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(592, 376)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Preview / Edit Readme"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txt_preview
        '
        Me.txt_preview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_preview.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_preview.Location = New System.Drawing.Point(3, 3)
        Me.txt_preview.Multiline = True
        Me.txt_preview.Name = "txt_preview"
        Me.txt_preview.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_preview.Size = New System.Drawing.Size(586, 370)
        Me.txt_preview.TabIndex = 0
        '
        'savedialog
        '
        Me.savedialog.FileName = "Readme.txt"
        Me.savedialog.Filter = "Textfile|*.txt"
        '
        'lbl_History
        '
        Me.lbl_History.AutoSize = True
        Me.lbl_History.Location = New System.Drawing.Point(284, 36)
        Me.lbl_History.Name = "lbl_History"
        Me.lbl_History.Size = New System.Drawing.Size(39, 13)
        Me.lbl_History.TabIndex = 28
        Me.lbl_History.Text = "History"
        '
        'releasedate
        '
        Me.releasedate.HeaderText = "Date (dd.mm.yyyy)"
        Me.releasedate.Name = "releasedate"
        Me.releasedate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.releasedate.Width = 80
        '
        'description
        '
        Me.description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.description.HeaderText = "Description"
        Me.description.Name = "description"
        '
        'form_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(624, 442)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(640, 480)
        Me.MinimumSize = New System.Drawing.Size(640, 480)
        Me.Name = "form_main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GeneRally Track Readme Creator v0.2"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.historygrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_lenght, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.num_objects, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_buildtime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tstrip_close As System.Windows.Forms.ToolStripButton
    Friend WithEvents tstrip_createreadme As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lbl_trackname As System.Windows.Forms.Label
    Friend WithEvents txt_trackname As System.Windows.Forms.TextBox
    Friend WithEvents txt_authorhomepage As System.Windows.Forms.TextBox
    Friend WithEvents lbl_authoremail As System.Windows.Forms.Label
    Friend WithEvents txt_authoremail As System.Windows.Forms.TextBox
    Friend WithEvents txt_author As System.Windows.Forms.TextBox
    Friend WithEvents lbl_author As System.Windows.Forms.Label
    Friend WithEvents lbl_authorhomepage As System.Windows.Forms.Label
    Friend WithEvents lbl_authorinfo As System.Windows.Forms.Label
    Friend WithEvents txt_authorinfo As System.Windows.Forms.TextBox
    Friend WithEvents txt_preview As System.Windows.Forms.TextBox
    Friend WithEvents tstrip_about As System.Windows.Forms.ToolStripButton
    Friend WithEvents txt_version As System.Windows.Forms.TextBox
    Friend WithEvents lbl_filename As System.Windows.Forms.Label
    Friend WithEvents txt_filename As System.Windows.Forms.TextBox
    Friend WithEvents lbl_requirements As System.Windows.Forms.Label
    Friend WithEvents combo_requirements As System.Windows.Forms.ComboBox
    Friend WithEvents dtpick_releasedate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_releasedate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_version As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents txt_description As System.Windows.Forms.TextBox
    Friend WithEvents num_buildtime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_buildtime As System.Windows.Forms.Label
    Friend WithEvents lbl_programs As System.Windows.Forms.Label
    Friend WithEvents txt_programs As System.Windows.Forms.TextBox
    Friend WithEvents lbl_knownbugs As System.Windows.Forms.Label
    Friend WithEvents txt_knownbugs As System.Windows.Forms.TextBox
    Friend WithEvents lbl_additionalinfos As System.Windows.Forms.Label
    Friend WithEvents txt_additionalinfo As System.Windows.Forms.TextBox
    Friend WithEvents lbl_objects As System.Windows.Forms.Label
    Friend WithEvents num_objects As System.Windows.Forms.NumericUpDown
    Friend WithEvents check_addons As System.Windows.Forms.CheckBox
    Friend WithEvents check_includereadme As System.Windows.Forms.CheckBox
    Friend WithEvents check_distribute As System.Windows.Forms.CheckBox
    Friend WithEvents tstrip_save As System.Windows.Forms.ToolStripButton
    Friend WithEvents savedialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents num_lenght As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_lenght As System.Windows.Forms.Label
    Friend WithEvents historygrid As System.Windows.Forms.DataGridView
    Friend WithEvents lbl_History As System.Windows.Forms.Label
    Friend WithEvents releasedate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents description As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
End Namespace
