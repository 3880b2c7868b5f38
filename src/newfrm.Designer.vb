<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class newfrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(newfrm))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.sectionscmb = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.subsectioncmb = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.cmbgroup = New System.Windows.Forms.ComboBox()
        Me.cmbratings = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.fbd = New System.Windows.Forms.OpenFileDialog()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBox1.Location = New System.Drawing.Point(164, 159)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(333, 32)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "newaddon"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBox2.Location = New System.Drawing.Point(164, 209)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(333, 32)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = "addon title"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBox3.Location = New System.Drawing.Point(164, 303)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(333, 32)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = "TeldeVik Team"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBox4.Location = New System.Drawing.Point(164, 476)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(333, 112)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = "Movies and series from xxx.com"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBox5.Location = New System.Drawing.Point(164, 255)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(333, 32)
        Me.TextBox5.TabIndex = 4
        Me.TextBox5.Text = "1.0.0"
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1.Location = New System.Drawing.Point(504, 462)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(185, 36)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Get icon,Fanart"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button2.Location = New System.Drawing.Point(507, 358)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(185, 46)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Create addon"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBox6.Location = New System.Drawing.Point(164, 362)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(333, 91)
        Me.TextBox6.TabIndex = 7
        Me.TextBox6.Text = "http://xxxx.com"
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.SystemColors.Info
        Me.ListBox1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 24
        Me.ListBox1.Items.AddRange(New Object() {"script.module.addon.common", "script.module.urlresolver", "script.module.requests", "script.module.tsresolver", "script.module.beautifulsoup", "script.module.beautifulsoup4", "script.module.metahandler", "script.module.simplejson", "script.common.plugin.cache", "plugin.video.youtube", "plugin.video.dailymotion"})
        Me.ListBox1.Location = New System.Drawing.Point(747, 159)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.ListBox1.Size = New System.Drawing.Size(377, 172)
        Me.ListBox1.TabIndex = 8
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button3.Location = New System.Drawing.Point(504, 522)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(185, 41)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Done"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(721, 418)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(221, 23)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Add youtube channels"
        Me.Label2.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.Info
        Me.Label5.Location = New System.Drawing.Point(729, 519)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(381, 70)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Done,addon will be added to addons list"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.Info
        Me.Label6.Location = New System.Drawing.Point(16, 159)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 156)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Fill information as required and hit create addon"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RadioButton1.Location = New System.Drawing.Point(164, 124)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(193, 24)
        Me.RadioButton1.TabIndex = 16
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Arabic Video addon"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RadioButton2.Location = New System.Drawing.Point(407, 124)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(151, 24)
        Me.RadioButton2.TabIndex = 17
        Me.RadioButton2.Text = "youtube addon"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RadioButton3.Location = New System.Drawing.Point(599, 124)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(133, 24)
        Me.RadioButton3.TabIndex = 18
        Me.RadioButton3.Text = "Audio addon"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'sectionscmb
        '
        Me.sectionscmb.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.sectionscmb.Enabled = False
        Me.sectionscmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sectionscmb.ForeColor = System.Drawing.Color.Black
        Me.sectionscmb.FormattingEnabled = True
        Me.sectionscmb.Items.AddRange(New Object() {"Arabic", "Movies", "IPTV", "Music", "Radio", "Netmedia", "Kids", "Sport", "Science", "Asian", "French", "International", "Kodi", "E2iplayer", "TSiplayer"})
        Me.sectionscmb.Location = New System.Drawing.Point(164, 55)
        Me.sectionscmb.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.sectionscmb.Name = "sectionscmb"
        Me.sectionscmb.Size = New System.Drawing.Size(312, 37)
        Me.sectionscmb.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.Info
        Me.Label7.Location = New System.Drawing.Point(729, 457)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(421, 55)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "when finished saving icon.png and fanart.jpg go to step 3 and hit publish addon"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.Info
        Me.Label8.Location = New System.Drawing.Point(721, 362)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(404, 42)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Hit create addons,when finished filling above data"
        '
        'subsectioncmb
        '
        Me.subsectioncmb.AutoCompleteCustomSource.AddRange(New String() {"general", "spain", "germany", "finland", "italy", "america", "europe", "romania", "albania", "world", "turkey", "sweden", "portugal", "poland", "greek", "bulgaria", "denmark", "bosnia", "hungray", "canada", "belgium", "canada"})
        Me.subsectioncmb.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.subsectioncmb.Enabled = False
        Me.subsectioncmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subsectioncmb.ForeColor = System.Drawing.Color.Black
        Me.subsectioncmb.FormattingEnabled = True
        Me.subsectioncmb.Items.AddRange(New Object() {"general", "spain", "europe", "germany", "italy", "bosnia", "belgium", "russia", "romania", "finland", "america", "canada", "bulgaria", "turkey", "world", "portugal", "poland", "greek", "hungary", "denmark", "sweden", "islamic"})
        Me.subsectioncmb.Location = New System.Drawing.Point(485, 52)
        Me.subsectioncmb.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.subsectioncmb.Name = "subsectioncmb"
        Me.subsectioncmb.Size = New System.Drawing.Size(155, 37)
        Me.subsectioncmb.TabIndex = 22
        Me.subsectioncmb.Text = "general"
        '
        'Button4
        '
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button4.Location = New System.Drawing.Point(507, 409)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(185, 46)
        Me.Button4.TabIndex = 23
        Me.Button4.Text = "Add channels"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'cmbgroup
        '
        Me.cmbgroup.AutoCompleteCustomSource.AddRange(New String() {"general", "spain", "germany", "finland", "italy", "america", "europe", "romania", "albania", "world", "turkey", "sweden", "portugal", "poland", "greek", "bulgaria", "denmark", "bosnia", "hungray", "canada", "belgium", "canada"})
        Me.cmbgroup.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.cmbgroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbgroup.ForeColor = System.Drawing.Color.Black
        Me.cmbgroup.FormattingEnabled = True
        Me.cmbgroup.Items.AddRange(New Object() {"movies", "series  ", "sport", "kids", "tvshows", "science", "religion", "turkish", "asian", "anime", "music", "netmedia", "iptv", "TSiplayer"})
        Me.cmbgroup.Location = New System.Drawing.Point(661, 55)
        Me.cmbgroup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbgroup.Name = "cmbgroup"
        Me.cmbgroup.Size = New System.Drawing.Size(216, 37)
        Me.cmbgroup.TabIndex = 24
        Me.cmbgroup.Text = "movies"
        '
        'cmbratings
        '
        Me.cmbratings.AutoCompleteCustomSource.AddRange(New String() {"general", "spain", "germany", "finland", "italy", "america", "europe", "romania", "albania", "world", "turkey", "sweden", "portugal", "poland", "greek", "bulgaria", "denmark", "bosnia", "hungray", "canada", "belgium", "canada"})
        Me.cmbratings.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.cmbratings.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbratings.ForeColor = System.Drawing.Color.Black
        Me.cmbratings.FormattingEnabled = True
        Me.cmbratings.Items.AddRange(New Object() {"*****", "****", "***", "**", "*"})
        Me.cmbratings.Location = New System.Drawing.Point(0, 52)
        Me.cmbratings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbratings.Name = "cmbratings"
        Me.cmbratings.Size = New System.Drawing.Size(155, 37)
        Me.cmbratings.TabIndex = 25
        Me.cmbratings.Text = "****"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteCustomSource.AddRange(New String() {"general", "spain", "germany", "finland", "italy", "america", "europe", "romania", "albania", "world", "turkey", "sweden", "portugal", "poland", "greek", "bulgaria", "denmark", "bosnia", "hungray", "canada", "belgium", "canada"})
        Me.ComboBox1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"افلام و مسلسلات", " مسلسلات عربيه        ", " رياضه   ", "اطفال", "عروض تلفزيونيه وتووك شو", "علوم ووثائق", " دين واسلاميات", "تركي", "اسيوي", "انيمي وكرتون", "موسيقر و راديو", " نتميديا ومنوعات", " بث حي  iptv"})
        Me.ComboBox1.Location = New System.Drawing.Point(887, 55)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(247, 38)
        Me.ComboBox1.TabIndex = 26
        Me.ComboBox1.Text = " افلام و مسلسلات"
        Me.ComboBox1.Visible = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.RadioButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RadioButton4.Location = New System.Drawing.Point(783, 127)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(150, 24)
        Me.RadioButton4.TabIndex = 27
        Me.RadioButton4.Text = "E2iplayer host"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackgroundImage = CType(resources.GetObject("Button5.BackgroundImage"), System.Drawing.Image)
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button5.Location = New System.Drawing.Point(507, 159)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(185, 33)
        Me.Button5.TabIndex = 28
        Me.Button5.Text = "Import host"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'fbd
        '
        Me.fbd.FileName = "OpenFileDialog1"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.RadioButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RadioButton5.Location = New System.Drawing.Point(977, 127)
        Me.RadioButton5.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(151, 24)
        Me.RadioButton5.TabIndex = 29
        Me.RadioButton5.Text = "Server module"
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'newfrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.DarkSlateGray
        Me.ClientSize = New System.Drawing.Size(1141, 608)
        Me.Controls.Add(Me.RadioButton5)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.cmbratings)
        Me.Controls.Add(Me.cmbgroup)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.subsectioncmb)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.sectionscmb)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "newfrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add new addon"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents sectionscmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents subsectioncmb As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cmbgroup As System.Windows.Forms.ComboBox
    Friend WithEvents cmbratings As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents fbd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
End Class
