<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer0 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerO = New System.Windows.Forms.Timer(Me.components)
        Me.MenuItems1 = New System.Windows.Forms.Timer(Me.components)
        Me.OKButton1 = New System.Windows.Forms.Button()
        Me.CloseButton1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cNameBox1 = New System.Windows.Forms.TextBox()
        Me.CC3Box1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CC2Box1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.PictureBoxS1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBoxF1 = New System.Windows.Forms.PictureBox()
        Me.NoteBoxR1 = New System.Windows.Forms.RichTextBox()
        Me.IndexBox1 = New System.Windows.Forms.TextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxF1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem1, Me.RedoToolStripMenuItem1, Me.ToolStripSeparator3, Me.CutToolStripMenuItem1, Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 148)
        '
        'UndoToolStripMenuItem1
        '
        Me.UndoToolStripMenuItem1.Name = "UndoToolStripMenuItem1"
        Me.UndoToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.UndoToolStripMenuItem1.Text = "Undo"
        '
        'RedoToolStripMenuItem1
        '
        Me.RedoToolStripMenuItem1.Name = "RedoToolStripMenuItem1"
        Me.RedoToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.RedoToolStripMenuItem1.Text = "Redo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(121, 6)
        '
        'CutToolStripMenuItem1
        '
        Me.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1"
        Me.CutToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.CutToolStripMenuItem1.Text = "Cut"
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        Me.CopyToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.CopyToolStripMenuItem1.Text = "Copy"
        '
        'PasteToolStripMenuItem1
        '
        Me.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1"
        Me.PasteToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.PasteToolStripMenuItem1.Text = "Paste"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(121, 6)
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select All"
        '
        'Timer0
        '
        Me.Timer0.Enabled = True
        '
        'TimerO
        '
        Me.TimerO.Enabled = True
        Me.TimerO.Interval = 50
        '
        'MenuItems1
        '
        Me.MenuItems1.Enabled = True
        '
        'OKButton1
        '
        Me.OKButton1.Location = New System.Drawing.Point(282, 260)
        Me.OKButton1.Name = "OKButton1"
        Me.OKButton1.Size = New System.Drawing.Size(66, 23)
        Me.OKButton1.TabIndex = 23
        Me.OKButton1.Text = "OK"
        Me.OKButton1.UseVisualStyleBackColor = True
        '
        'CloseButton1
        '
        Me.CloseButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton1.Location = New System.Drawing.Point(176, 260)
        Me.CloseButton1.Name = "CloseButton1"
        Me.CloseButton1.Size = New System.Drawing.Size(66, 23)
        Me.CloseButton1.TabIndex = 22
        Me.CloseButton1.Text = "Close"
        Me.CloseButton1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cNameBox1)
        Me.GroupBox1.Controls.Add(Me.CC3Box1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.CC2Box1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        Me.GroupBox1.Controls.Add(Me.PictureBoxS1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.PictureBoxF1)
        Me.GroupBox1.Controls.Add(Me.NoteBoxR1)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(484, 215)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "IP address information"
        '
        'cNameBox1
        '
        Me.cNameBox1.Location = New System.Drawing.Point(185, 55)
        Me.cNameBox1.Name = "cNameBox1"
        Me.cNameBox1.Size = New System.Drawing.Size(40, 20)
        Me.cNameBox1.TabIndex = 243
        Me.cNameBox1.TabStop = False
        Me.cNameBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cNameBox1.Visible = False
        '
        'CC3Box1
        '
        Me.CC3Box1.Location = New System.Drawing.Point(185, 30)
        Me.CC3Box1.Name = "CC3Box1"
        Me.CC3Box1.Size = New System.Drawing.Size(40, 20)
        Me.CC3Box1.TabIndex = 242
        Me.CC3Box1.TabStop = False
        Me.CC3Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CC3Box1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(256, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 240
        Me.Label2.Text = "Notes: "
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(150, 28)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox1.TabIndex = 239
        Me.PictureBox1.TabStop = False
        '
        'CC2Box1
        '
        Me.CC2Box1.Location = New System.Drawing.Point(100, 30)
        Me.CC2Box1.Name = "CC2Box1"
        Me.CC2Box1.Size = New System.Drawing.Size(40, 20)
        Me.CC2Box1.TabIndex = 1
        Me.CC2Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 238
        Me.Label1.Text = "Country code: "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Importance: "
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Location = New System.Drawing.Point(90, 143)
        Me.TrackBar1.Maximum = 5
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(104, 25)
        Me.TrackBar1.TabIndex = 7
        '
        'PictureBoxS1
        '
        Me.PictureBoxS1.Image = My.Resources.Resources.Star0
        Me.PictureBoxS1.Location = New System.Drawing.Point(90, 173)
        Me.PictureBoxS1.Name = "PictureBoxS1"
        Me.PictureBoxS1.Size = New System.Drawing.Size(110, 20)
        Me.PictureBoxS1.TabIndex = 237
        Me.PictureBoxS1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(42, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(205, 30)
        Me.Label4.TabIndex = 236
        Me.Label4.Text = "          "
        '
        'PictureBoxF1
        '
        Me.PictureBoxF1.Location = New System.Drawing.Point(45, 60)
        Me.PictureBoxF1.Name = "PictureBoxF1"
        Me.PictureBoxF1.Size = New System.Drawing.Size(30, 28)
        Me.PictureBoxF1.TabIndex = 235
        Me.PictureBoxF1.TabStop = False
        '
        'NoteBoxR1
        '
        Me.NoteBoxR1.Location = New System.Drawing.Point(256, 52)
        Me.NoteBoxR1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NoteBoxR1.Name = "NoteBoxR1"
        Me.NoteBoxR1.Size = New System.Drawing.Size(210, 140)
        Me.NoteBoxR1.TabIndex = 6
        Me.NoteBoxR1.Text = ""
        '
        'IndexBox1
        '
        Me.IndexBox1.Location = New System.Drawing.Point(20, 260)
        Me.IndexBox1.Name = "IndexBox1"
        Me.IndexBox1.Size = New System.Drawing.Size(40, 20)
        Me.IndexBox1.TabIndex = 240
        Me.IndexBox1.TabStop = False
        Me.IndexBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IndexBox1.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {"AU,AUS,AUSTRALIA", "MY,MYS,MALAYSIA", "KR,KOR,REPUBLIC OF KOREA", "CN,CHN,CHINA", "JP,JPN,JAPAN", "IN,IND,INDIA", "TW,TWN,TAIWAN", "HK,HKG,HONG KONG", "TH,THA,THAILAND", "VN,VNM,VIET NAM", "FR,FRA,FRANCE", "IT,ITA,ITALY", "AE,ARE,UNITED ARAB EMIRATES", "IL,ISR,ISRAEL", "SE,SWE,SWEDEN", "KZ,KAZ,KAZAKHSTAN", "PT,PRT,PORTUGAL", "GR,GRC,GREECE", "SA,SAU,SAUDI ARABIA", "RU,RUS,RUSSIAN FEDERATION", "GB,GBR,UNITED KINGDOM", "DK,DNK,DENMARK", "US,USA,UNITED STATES", "BM,BMU,BERMUDA", "CA,CAN,CANADA", "PR,PRI,PUERTO RICO", "VI,VIR,VIRGIN ISLANDS", "BO,BOL,BOLIVIA", "NL,NLD,NETHERLANDS", "NZ,NZL,NEW ZEALAND", "SG,SGP,SINGAPORE", "ID,IDN,INDONESIA", "NP,NPL,NEPAL", "PH,PHL,PHILIPPINES", "PG,PNG,PAPUA NEW GUINEA", "PK,PAK,PAKISTAN", "DE,DEU,GERMANY", "CH,CHE,SWITZERLAND", "ES,ESP,SPAIN", "BS,BHS,BAHAMAS", "VC,VCT,SAINT VINCENT AND THE GRENADINES", "AR,ARG,ARGENTINA", "DM,DMA,DOMINICA", "BD,BGD,BANGLADESH", "TK,TKL,TOKELAU", "KH,KHM,CAMBODIA", "MO,MAC,MACAO", "MV,MDV,MALDIVES", "AF,AFG,AFGHANISTAN", "NC,NCL,NEW CALEDONIA", "FJ,FJI,FIJI", "MN,MNG,MONGOLIA", "WF,WLF,WALLIS AND FUTUNA", "BE,BEL,BELGIUM", "IE,IRL,IRELAND", "BZ,BLZ,BELIZE", "BR,BRA,BRAZIL", "MX,MEX,MEXICO", "TR,TUR,TURKEY", "AT,AUT,AUSTRIA", "PL,POL,POLAND", "LV,LVA,LATVIA", "UA,UKR,UKRAINE", "IR,IRN,ISLAMIC REPUBLIC OF IRAN", "BY,BLR,BELARUS", "CZ,CZE,CZECH REPUBLIC", "PS,PSE,PALESTINIAN TERRITORY", "IS,ISL,ICELAND", "CY,CYP,CYPRUS", "HU,HUN,HUNGARY", "SK,SVK,SLOVAKIA", "MK,MKD,THE FORMER YUGOSLAV REPUBLIC OF MACEDONIA", "LU,LUX,LUXEMBOURG", "NO,NOR,NORWAY", "EE,EST,ESTONIA", "FI,FIN,FINLAND", "JO,JOR,JORDAN", "AZ,AZE,AZERBAIJAN", "RS,SRB,SERBIA", "BG,BGR,BULGARIA", "OM,OMN,OMAN", "RO,ROM,ROMANIA", "BH,BHR,BAHRAIN", "GE,GEO,GEORGIA", "SY,SYR,SYRIAN ARAB REPUBLIC", "MT,MLT,MALTA", "AM,ARM,ARMENIA", "AL,ALB,ALBANIA", "SI,SVN,SLOVENIA", "GU,GUM,GUAM", "NU,NIU,NIUE", "PA,PAN,PANAMA", "BN,BRN,BRUNEI DARUSSALAM", "LK,LKA,SRI LANKA", "ME,MNE,MONTENEGRO", "NG,NGA,NIGERIA", "ZW,ZWE,ZIMBABWE", "CI,CIV,COTE D'IVOIRE", "MW,MWI,MALAWI", "IQ,IRQ,IRAQ", "SD,SDN,SUDAN", "TJ,TJK,TAJIKISTAN", "LB,LBN,LEBANON", "MD,MDA,REPUBLIC OF MOLDOVA", "MZ,MOZ,MOZAMBIQUE", "CD,COD,THE DEMOCRATIC REPUBLIC OF THE CONGO", "AO,AGO,ANGOLA", "KE,KEN,KENYA", "TZ,TZA,UNITED REPUBLIC OF TANZANIA", "CG,COG,CONGO", "ZM,ZMB,ZAMBIA", "BA,BIH,BOSNIA AND HERZEGOVINA", "KW,KWT,KUWAIT", "LT,LTU,LITHUANIA", "LR,LBR,LIBERIA", "AG,ATG,ANTIGUA AND BARBUDA", "SM,SMR,SAN MARINO", "CS,SCG,SERBIA AND MONTENEGRO", "MA,MAR,MOROCCO", "DZ,DZA,ALGERIA", "GM,GMB,GAMBIA", "SZ,SWZ,SWAZILAND", "MG,MDG,MADAGASCAR", "ZA,ZAF,SOUTH AFRICA", "FK,FLK,FALKLAND ISLANDS (MALVINAS)", "UZ,UZB,UZBEKISTAN", "EG,EGY,EGYPT", "MC,MCO,MONACO", "HT,HTI,HAITI", "FM,FSM,FEDERATED STATES OF MICRONESIA", "CO,COL,COLOMBIA", "UG,UGA,UGANDA", "GH,GHA,GHANA", "EC,ECU,ECUADOR", "KY,CYM,CAYMAN ISLANDS", "PE,PER,PERU", "HN,HND,HONDURAS", "SL,SLE,SIERRA LEONE", "ML,MLI,MALI", "NI,NIC,NICARAGUA", "DO,DOM,DOMINICAN REPUBLIC", "GD,GRD,GRENADA", "AN,ANT,NETHERLANDS ANTILLES", "GT,GTM,GUATEMALA", "TT,TTO,TRINIDAD AND TOBAGO", "VE,VEN,VENEZUELA", "CL,CHL,CHILE", "WS,WSM,SAMOA", "MH,MHL,MARSHALL ISLANDS", "MP,MNP,NORTHERN MARIANA ISLANDS", "CR,CRI,COSTA RICA", "PW,PLW,PALAU", "BB,BRB,BARBADOS", "LC,LCA,SAINT LUCIA", "SV,SLV,EL SALVADOR", "JM,JAM,JAMAICA", "TC,TCA,TURKS AND CAICOS ISLANDS", "VA,VAT,HOLY SEE (VATICAN CITY STATE)", "PY,PRY,PARAGUAY", "RW,RWA,RWANDA", "SR,SUR,SURINAME", "GY,GUY,GUYANA", "CM,CMR,CAMEROON", "KN,KNA,SAINT KITTS AND NEVIS", "AW,ABW,ARUBA", "UY,URY,URUGUAY", "NE,NER,NIGER", "PM,SPM,SAINT PIERRE AND MIQUELON", "MF,MAF,SAINT MARTIN", "HR,HRV,CROATIA", "IM,IMN,ISLE OF MAN", "BF,BFA,BURKINA FASO", "BJ,BEN,BENIN", "GN,GIN,GUINEA", "BI,BDI,BURUNDI", "JE,JEY,JERSEY", "SC,SYC,SEYCHELLES", "TM,TKM,TURKMENISTAN", "KG,KGZ,KYRGYZSTAN", "GG,GGY,GUERNSEY", "GA,GAB,GABON", "MM,MMR,MYANMAR", "CF,CAF,CENTRAL AFRICAN REPUBLIC", "BT,BTN,BHUTAN", "QA,QAT,QATAR", "NA,NAM,NAMIBIA", "TD,TCD,CHAD", "BW,BWA,BOTSWANA", "RE,REU,REUNION", "MU,MUS,MAURITIUS", "LI,LIE,LIECHTENSTEIN", "FO,FRO,FAROE ISLANDS", "SO,SOM,SOMALIA", "GQ,GNQ,EQUATORIAL GUINEA", "ET,ETH,ETHIOPIA", "SN,SEN,SENEGAL", "TN,TUN,TUNISIA", "YE,YEM,YEMEN", "KM,COM,COMOROS", "MR,MRT,MAURITANIA", "LY,LBY,LIBYAN ARAB JAMAHIRIYA", "LA,LAO,LAO PEOPLE'S DEMOCRATIC REPUBLIC", "GI,GIB,GIBRALTAR", "MQ,MTQ,MARTINIQUE", "GP,GLP,GUADELOUPE", "AD,AND,ANDORRA", "TG,TGO,TOGO", "AQ,ATA,ANTARCTICA", "IO,IOT,BRITISH INDIAN OCEAN TERRITORY", "CV,CPV,CAPE VERDE", "GL,GRL,GREENLAND", "DJ,DJI,DJIBOUTI", "GW,GNB,GUINEA-BISSAU", "LS,LSO,LESOTHO", "ER,ERI,ERITREA", "TV,TUV,TUVALU", "VU,VUT,VANUATU", "PF,PYF,FRENCH POLYNESIA", "CU,CUB,CUBA", "KP,PRK,DEMOCRATIC PEOPLE'S REPUBLIC OF KOREA", "TO,TON,TONGA", "TL,TLS,TIMOR-LESTE", "UM,UMI,UNITED STATES MINOR OUTLYING ISLANDS"})
        Me.ListBox1.Location = New System.Drawing.Point(354, 241)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(150, 69)
        Me.ListBox1.TabIndex = 241
        Me.ListBox1.TabStop = False
        Me.ListBox1.Visible = False
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.CancelButton = Me.CloseButton1
        Me.ClientSize = New System.Drawing.Size(524, 310)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.IndexBox1)
        Me.Controls.Add(Me.OKButton1)
        Me.Controls.Add(Me.CloseButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Form4"
        Me.Opacity = 0R
        Me.Text = "Form4"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxF1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer0 As System.Windows.Forms.Timer
    Friend WithEvents TimerO As System.Windows.Forms.Timer
    Friend WithEvents MenuItems1 As System.Windows.Forms.Timer
    Friend WithEvents OKButton1 As System.Windows.Forms.Button
    Friend WithEvents CloseButton1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents PictureBoxS1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxF1 As System.Windows.Forms.PictureBox
    Friend WithEvents NoteBoxR1 As System.Windows.Forms.RichTextBox
    Friend WithEvents CC2Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents IndexBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents CC3Box1 As System.Windows.Forms.TextBox
    Friend WithEvents cNameBox1 As System.Windows.Forms.TextBox
End Class
