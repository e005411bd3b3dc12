<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cinematic
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cinematic))
        Me.ListBoxOffsetsCinematics = New System.Windows.Forms.ListBox()
        Me.ListViewCinematicExibition = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListBoxStadium = New System.Windows.Forms.ListBox()
        Me.ListBoxCameraType = New System.Windows.Forms.ListBox()
        Me.ListBoxOBJ = New System.Windows.Forms.ListBox()
        Me.ButtonEntpackenRelink = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ButtonEntpacken224 = New System.Windows.Forms.Button()
        Me.ButtonEntpacken240 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Unnamed184bindt09imgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Unnamed187bindt09imgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Unnamed188bindt09imgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Unnamed189bindt09imgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Unnamed190bindt09imToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Unnamed184bindt09imgToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Unnamed187imgdt09imgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Unnamed188bindt09imgToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Unnamed189bindt09imgToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Unnamed190bindt09imgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Unnamed184binToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadmeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxPfad = New System.Windows.Forms.TextBox()
        Me.ListBoxOffsetsCinematics2 = New System.Windows.Forms.ListBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ListViewCinematicCL = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ListViewCinematicEL = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.ListViewCinematicLibertadores = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.ListViewCinematicUefa = New System.Windows.Forms.ListView()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        'ListBoxOffsetsCinematics
        Me.ListBoxOffsetsCinematics.FormattingEnabled = True
        Me.ListBoxOffsetsCinematics.Items.AddRange(New Object() {"1232640", "1233104", "1233568", "1234496", "1234976", "1235456", "1235920", "1236384", "1236848", "1237312", "1237792", "1238272", "1238752", "1239232", "1239712", "1240176", "1240656", "1241120", "1242032", "1242512", "1243472", "1243952", "1244416", "1244880", "1245344", "1245808", "1246288", "1246752", "1247216", "1247680", "1269504", "1269984", "1270448", "1270928", "1271408", "1271888", "1272368", "1272832", "1273312", "1273792", "1274272", "1274752", "1275232", "1275712", "1277584", "1276192", "1276656", "1277120"})
        Me.ListBoxOffsetsCinematics.Location = New System.Drawing.Point(656, 192)
        Me.ListBoxOffsetsCinematics.Name = "ListBoxOffsetsCinematics"
        Me.ListBoxOffsetsCinematics.Size = New System.Drawing.Size(69, 290)
        Me.ListBoxOffsetsCinematics.TabIndex = 2
        'ListViewCinematicExibition
        Me.ListViewCinematicExibition.BackColor = System.Drawing.SystemColors.Menu
        Me.ListViewCinematicExibition.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListViewCinematicExibition.FullRowSelect = True
        Me.ListViewCinematicExibition.GridLines = True
        Me.ListViewCinematicExibition.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewCinematicExibition.HideSelection = False
        Me.ListViewCinematicExibition.Location = New System.Drawing.Point(6, 6)
        Me.ListViewCinematicExibition.MultiSelect = False
        Me.ListViewCinematicExibition.Name = "ListViewCinematicExibition"
        Me.ListViewCinematicExibition.Size = New System.Drawing.Size(492, 501)
        Me.ListViewCinematicExibition.TabIndex = 460
        Me.ListViewCinematicExibition.UseCompatibleStateImageBehavior = False
        Me.ListViewCinematicExibition.View = System.Windows.Forms.View.Details
        'ColumnHeader1
        Me.ColumnHeader1.Text = "Stadiums"
        Me.ColumnHeader1.Width = 185
        'ColumnHeader2
        Me.ColumnHeader2.Text = "Camera #1"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 135
        'ColumnHeader3
        Me.ColumnHeader3.Text = "Camera #2"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 150
        'ListBoxStadium
        Me.ListBoxStadium.FormattingEnabled = True
        Me.ListBoxStadium.Location = New System.Drawing.Point(656, 123)
        Me.ListBoxStadium.Name = "ListBoxStadium"
        Me.ListBoxStadium.Size = New System.Drawing.Size(148, 17)
        Me.ListBoxStadium.TabIndex = 461
        'ListBoxCameraType
        Me.ListBoxCameraType.FormattingEnabled = True
        Me.ListBoxCameraType.Location = New System.Drawing.Point(656, 146)
        Me.ListBoxCameraType.Name = "ListBoxCameraType"
        Me.ListBoxCameraType.Size = New System.Drawing.Size(108, 17)
        Me.ListBoxCameraType.TabIndex = 462
        'ListBoxOBJ
        Me.ListBoxOBJ.FormattingEnabled = True
        Me.ListBoxOBJ.Location = New System.Drawing.Point(656, 169)
        Me.ListBoxOBJ.Name = "ListBoxOBJ"
        Me.ListBoxOBJ.Size = New System.Drawing.Size(98, 17)
        Me.ListBoxOBJ.TabIndex = 463
        'ButtonEntpackenRelink
        Me.ButtonEntpackenRelink.Location = New System.Drawing.Point(843, 161)
        Me.ButtonEntpackenRelink.Name = "ButtonEntpackenRelink"
        Me.ButtonEntpackenRelink.Size = New System.Drawing.Size(109, 25)
        Me.ButtonEntpackenRelink.TabIndex = 464
        Me.ButtonEntpackenRelink.Text = "relink entpacken"
        Me.ButtonEntpackenRelink.UseVisualStyleBackColor = True
        'StatusStrip1
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 588)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(532, 22)
        Me.StatusStrip1.TabIndex = 465
        Me.StatusStrip1.Text = "StatusStrip1"
        'ToolStripStatusLabel2
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(109, 17)
        Me.ToolStripStatusLabel2.Text = "www.tool-site.example"
        'ToolStripStatusLabel1
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(295, 17)
        Me.ToolStripStatusLabel1.Text = "Copyright © 2012 | coded by Sam Example | BIG Thx Alex Sample"
        'ButtonEntpacken224
        Me.ButtonEntpacken224.Location = New System.Drawing.Point(843, 99)
        Me.ButtonEntpacken224.Name = "ButtonEntpacken224"
        Me.ButtonEntpacken224.Size = New System.Drawing.Size(109, 25)
        Me.ButtonEntpacken224.TabIndex = 466
        Me.ButtonEntpacken224.Text = "entpacken 224"
        Me.ButtonEntpacken224.UseVisualStyleBackColor = True
        'ButtonEntpacken240
        Me.ButtonEntpacken240.Location = New System.Drawing.Point(843, 130)
        Me.ButtonEntpacken240.Name = "ButtonEntpacken240"
        Me.ButtonEntpacken240.Size = New System.Drawing.Size(109, 25)
        Me.ButtonEntpacken240.TabIndex = 467
        Me.ButtonEntpacken240.Text = "entpacken 240"
        Me.ButtonEntpacken240.UseVisualStyleBackColor = True
        'MenuStrip1
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.BackupToolStripMenuItem, Me.ReadmeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(532, 24)
        Me.MenuStrip1.TabIndex = 468
        Me.MenuStrip1.Text = "MenuStrip1"
        'MenuToolStripMenuItem
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.MenuToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuToolStripMenuItem.Image = CType(resources.GetObject("MenuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.MenuToolStripMenuItem.Text = "Menu"
        'OpenToolStripMenuItem
        Me.OpenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Unnamed184bindt09imgToolStripMenuItem, Me.ToolStripSeparator5, Me.Unnamed187bindt09imgToolStripMenuItem, Me.ToolStripSeparator6, Me.Unnamed188bindt09imgToolStripMenuItem, Me.ToolStripSeparator7, Me.Unnamed189bindt09imgToolStripMenuItem, Me.ToolStripSeparator8, Me.Unnamed190bindt09imToolStripMenuItem})
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenToolStripMenuItem.Text = "open ..."
        'Unnamed184bindt09imgToolStripMenuItem
        Me.Unnamed184bindt09imgToolStripMenuItem.Image = CType(resources.GetObject("Unnamed184bindt09imgToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Unnamed184bindt09imgToolStripMenuItem.Name = "Unnamed184bindt09imgToolStripMenuItem"
        Me.Unnamed184bindt09imgToolStripMenuItem.Size = New System.Drawing.Size(363, 22)
        Me.Unnamed184bindt09imgToolStripMenuItem.Text = "unnamed_184.bin (dt09.img) - Exibition"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(360, 6)
        'Unnamed187bindt09imgToolStripMenuItem
        Me.Unnamed187bindt09imgToolStripMenuItem.Enabled = False
        Me.Unnamed187bindt09imgToolStripMenuItem.Image = CType(resources.GetObject("Unnamed187bindt09imgToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Unnamed187bindt09imgToolStripMenuItem.Name = "Unnamed187bindt09imgToolStripMenuItem"
        Me.Unnamed187bindt09imgToolStripMenuItem.Size = New System.Drawing.Size(363, 22)
        Me.Unnamed187bindt09imgToolStripMenuItem.Text = "unnamed_187.bin (dt09.img) - Champions League"
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(360, 6)
        'Unnamed188bindt09imgToolStripMenuItem
        Me.Unnamed188bindt09imgToolStripMenuItem.Enabled = False
        Me.Unnamed188bindt09imgToolStripMenuItem.Image = CType(resources.GetObject("Unnamed188bindt09imgToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Unnamed188bindt09imgToolStripMenuItem.Name = "Unnamed188bindt09imgToolStripMenuItem"
        Me.Unnamed188bindt09imgToolStripMenuItem.Size = New System.Drawing.Size(363, 22)
        Me.Unnamed188bindt09imgToolStripMenuItem.Text = "unnamed_188.bin (dt09.img) - Europe League"
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(360, 6)
        'Unnamed189bindt09imgToolStripMenuItem
        Me.Unnamed189bindt09imgToolStripMenuItem.Enabled = False
        Me.Unnamed189bindt09imgToolStripMenuItem.Image = CType(resources.GetObject("Unnamed189bindt09imgToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Unnamed189bindt09imgToolStripMenuItem.Name = "Unnamed189bindt09imgToolStripMenuItem"
        Me.Unnamed189bindt09imgToolStripMenuItem.Size = New System.Drawing.Size(363, 22)
        Me.Unnamed189bindt09imgToolStripMenuItem.Text = "unnamed_189.bin (dt09.img) - Libertadores Cup"
        'ToolStripSeparator8
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(360, 6)
        'Unnamed190bindt09imToolStripMenuItem
        Me.Unnamed190bindt09imToolStripMenuItem.Enabled = False
        Me.Unnamed190bindt09imToolStripMenuItem.Image = CType(resources.GetObject("Unnamed190bindt09imToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Unnamed190bindt09imToolStripMenuItem.Name = "Unnamed190bindt09imToolStripMenuItem"
        Me.Unnamed190bindt09imToolStripMenuItem.Size = New System.Drawing.Size(363, 22)
        Me.Unnamed190bindt09imToolStripMenuItem.Text = "unnamed_190.bin (dt09.img) - Uefa Cup"
        'SaveToolStripMenuItem
        Me.SaveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Unnamed184bindt09imgToolStripMenuItem1, Me.ToolStripSeparator1, Me.Unnamed187imgdt09imgToolStripMenuItem, Me.ToolStripSeparator2, Me.Unnamed188bindt09imgToolStripMenuItem1, Me.ToolStripSeparator3, Me.Unnamed189bindt09imgToolStripMenuItem1, Me.ToolStripSeparator4, Me.Unnamed190bindt09imgToolStripMenuItem})
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveToolStripMenuItem.Text = "save ..."
        'Unnamed184bindt09imgToolStripMenuItem1
        Me.Unnamed184bindt09imgToolStripMenuItem1.Image = CType(resources.GetObject("Unnamed184bindt09imgToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.Unnamed184bindt09imgToolStripMenuItem1.Name = "Unnamed184bindt09imgToolStripMenuItem1"
        Me.Unnamed184bindt09imgToolStripMenuItem1.Size = New System.Drawing.Size(242, 22)
        Me.Unnamed184bindt09imgToolStripMenuItem1.Text = "unnamed_184.bin (dt09.img)"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(239, 6)
        'Unnamed187imgdt09imgToolStripMenuItem
        Me.Unnamed187imgdt09imgToolStripMenuItem.Enabled = False
        Me.Unnamed187imgdt09imgToolStripMenuItem.Image = CType(resources.GetObject("Unnamed187imgdt09imgToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Unnamed187imgdt09imgToolStripMenuItem.Name = "Unnamed187imgdt09imgToolStripMenuItem"
        Me.Unnamed187imgdt09imgToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.Unnamed187imgdt09imgToolStripMenuItem.Text = "unnamed_187.bin (dt09.img)"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(239, 6)
        'Unnamed188bindt09imgToolStripMenuItem1
        Me.Unnamed188bindt09imgToolStripMenuItem1.Enabled = False
        Me.Unnamed188bindt09imgToolStripMenuItem1.Image = CType(resources.GetObject("Unnamed188bindt09imgToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.Unnamed188bindt09imgToolStripMenuItem1.Name = "Unnamed188bindt09imgToolStripMenuItem1"
        Me.Unnamed188bindt09imgToolStripMenuItem1.Size = New System.Drawing.Size(242, 22)
        Me.Unnamed188bindt09imgToolStripMenuItem1.Text = "unnamed_188.bin (dt09.img)"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(239, 6)
        'Unnamed189bindt09imgToolStripMenuItem1
        Me.Unnamed189bindt09imgToolStripMenuItem1.Enabled = False
        Me.Unnamed189bindt09imgToolStripMenuItem1.Image = CType(resources.GetObject("Unnamed189bindt09imgToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.Unnamed189bindt09imgToolStripMenuItem1.Name = "Unnamed189bindt09imgToolStripMenuItem1"
        Me.Unnamed189bindt09imgToolStripMenuItem1.Size = New System.Drawing.Size(242, 22)
        Me.Unnamed189bindt09imgToolStripMenuItem1.Text = "unnamed_189.bin (dt09.img)"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(239, 6)
        'Unnamed190bindt09imgToolStripMenuItem
        Me.Unnamed190bindt09imgToolStripMenuItem.Enabled = False
        Me.Unnamed190bindt09imgToolStripMenuItem.Image = CType(resources.GetObject("Unnamed190bindt09imgToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Unnamed190bindt09imgToolStripMenuItem.Name = "Unnamed190bindt09imgToolStripMenuItem"
        Me.Unnamed190bindt09imgToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.Unnamed190bindt09imgToolStripMenuItem.Text = "unnamed_190.bin (dt09.img)"
        'CloseToolStripMenuItem
        Me.CloseToolStripMenuItem.Image = CType(resources.GetObject("CloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CloseToolStripMenuItem.Text = "close ..."
        'BackupToolStripMenuItem
        Me.BackupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Unnamed184binToolStripMenuItem})
        Me.BackupToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackupToolStripMenuItem.Image = CType(resources.GetObject("BackupToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackupToolStripMenuItem.Name = "BackupToolStripMenuItem"
        Me.BackupToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.BackupToolStripMenuItem.Text = "Backup"
        'Unnamed184binToolStripMenuItem
        Me.Unnamed184binToolStripMenuItem.Image = CType(resources.GetObject("Unnamed184binToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Unnamed184binToolStripMenuItem.Name = "Unnamed184binToolStripMenuItem"
        Me.Unnamed184binToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.Unnamed184binToolStripMenuItem.Text = "unnamed_184.bin"
        'ReadmeToolStripMenuItem
        Me.ReadmeToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadmeToolStripMenuItem.Image = CType(resources.GetObject("ReadmeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReadmeToolStripMenuItem.Name = "ReadmeToolStripMenuItem"
        Me.ReadmeToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.ReadmeToolStripMenuItem.Text = "Readme"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(245, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 469
        Me.Label1.Text = "...."
        'TextBoxPfad
        Me.TextBoxPfad.Location = New System.Drawing.Point(656, 96)
        Me.TextBoxPfad.Name = "TextBoxPfad"
        Me.TextBoxPfad.Size = New System.Drawing.Size(67, 21)
        Me.TextBoxPfad.TabIndex = 470
        'ListBoxOffsetsCinematics2
        Me.ListBoxOffsetsCinematics2.FormattingEnabled = True
        Me.ListBoxOffsetsCinematics2.Items.AddRange(New Object() {"1232640", "1233104", "1233568", "1234496", "1234976", "1235456", "1235920", "1236384", "1236848", "1237312", "1237792", "1238272", "1238752", "1239232", "1239712", "1240176", "1240656", "1241120", "1242032", "1242512", "1243472", "1243952", "1244416", "1244880", "1245344", "1245808", "1246288", "1246752", "1247216", "1247680", "1269504", "1269984", "1270448", "1270928", "1271408", "1271888", "1272368", "1272832", "1273312", "1273792", "1274272", "1274752", "1275232", "1275712", "1277584", "1276192", "1276656", "1277120"})
        Me.ListBoxOffsetsCinematics2.Location = New System.Drawing.Point(737, 192)
        Me.ListBoxOffsetsCinematics2.Name = "ListBoxOffsetsCinematics2"
        Me.ListBoxOffsetsCinematics2.Size = New System.Drawing.Size(67, 290)
        Me.ListBoxOffsetsCinematics2.TabIndex = 471
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(12, 38)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(513, 542)
        Me.TabControl1.TabIndex = 472
        'TabPage1
        Me.TabPage1.Controls.Add(Me.ListViewCinematicExibition)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(505, 516)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Exibition"
        Me.TabPage1.UseVisualStyleBackColor = True
        'TabPage2
        Me.TabPage2.Controls.Add(Me.ListViewCinematicCL)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(505, 516)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Champions League"
        Me.TabPage2.UseVisualStyleBackColor = True
        'ListViewCinematicCL
        Me.ListViewCinematicCL.BackColor = System.Drawing.SystemColors.Menu
        Me.ListViewCinematicCL.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListViewCinematicCL.FullRowSelect = True
        Me.ListViewCinematicCL.GridLines = True
        Me.ListViewCinematicCL.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewCinematicCL.HideSelection = False
        Me.ListViewCinematicCL.Location = New System.Drawing.Point(6, 8)
        Me.ListViewCinematicCL.MultiSelect = False
        Me.ListViewCinematicCL.Name = "ListViewCinematicCL"
        Me.ListViewCinematicCL.Size = New System.Drawing.Size(492, 501)
        Me.ListViewCinematicCL.TabIndex = 461
        Me.ListViewCinematicCL.UseCompatibleStateImageBehavior = False
        Me.ListViewCinematicCL.View = System.Windows.Forms.View.Details
        'ColumnHeader4
        Me.ColumnHeader4.Text = "Stadiums"
        Me.ColumnHeader4.Width = 185
        'ColumnHeader5
        Me.ColumnHeader5.Text = "Camera #1"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 135
        'ColumnHeader6
        Me.ColumnHeader6.Text = "Camera #2"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 150
        'TabPage3
        Me.TabPage3.Controls.Add(Me.ListViewCinematicEL)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(505, 516)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Europe League"
        Me.TabPage3.UseVisualStyleBackColor = True
        'ListViewCinematicEL
        Me.ListViewCinematicEL.BackColor = System.Drawing.SystemColors.Menu
        Me.ListViewCinematicEL.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListViewCinematicEL.FullRowSelect = True
        Me.ListViewCinematicEL.GridLines = True
        Me.ListViewCinematicEL.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewCinematicEL.HideSelection = False
        Me.ListViewCinematicEL.Location = New System.Drawing.Point(6, 8)
        Me.ListViewCinematicEL.MultiSelect = False
        Me.ListViewCinematicEL.Name = "ListViewCinematicEL"
        Me.ListViewCinematicEL.Size = New System.Drawing.Size(492, 501)
        Me.ListViewCinematicEL.TabIndex = 461
        Me.ListViewCinematicEL.UseCompatibleStateImageBehavior = False
        Me.ListViewCinematicEL.View = System.Windows.Forms.View.Details
        'ColumnHeader7
        Me.ColumnHeader7.Text = "Stadiums"
        Me.ColumnHeader7.Width = 185
        'ColumnHeader8
        Me.ColumnHeader8.Text = "Camera #1"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 135
        'ColumnHeader9
        Me.ColumnHeader9.Text = "Camera #2"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 150
        'TabPage4
        Me.TabPage4.Controls.Add(Me.ListViewCinematicLibertadores)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(505, 516)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Libertadores Cup"
        Me.TabPage4.UseVisualStyleBackColor = True
        'ListViewCinematicLibertadores
        Me.ListViewCinematicLibertadores.BackColor = System.Drawing.SystemColors.Menu
        Me.ListViewCinematicLibertadores.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.ListViewCinematicLibertadores.FullRowSelect = True
        Me.ListViewCinematicLibertadores.GridLines = True
        Me.ListViewCinematicLibertadores.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewCinematicLibertadores.HideSelection = False
        Me.ListViewCinematicLibertadores.Location = New System.Drawing.Point(6, 8)
        Me.ListViewCinematicLibertadores.MultiSelect = False
        Me.ListViewCinematicLibertadores.Name = "ListViewCinematicLibertadores"
        Me.ListViewCinematicLibertadores.Size = New System.Drawing.Size(492, 501)
        Me.ListViewCinematicLibertadores.TabIndex = 461
        Me.ListViewCinematicLibertadores.UseCompatibleStateImageBehavior = False
        Me.ListViewCinematicLibertadores.View = System.Windows.Forms.View.Details
        'ColumnHeader10
        Me.ColumnHeader10.Text = "Stadiums"
        Me.ColumnHeader10.Width = 185
        'ColumnHeader11
        Me.ColumnHeader11.Text = "Camera #1"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 135
        'ColumnHeader12
        Me.ColumnHeader12.Text = "Camera #2"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 150
        'TabPage5
        Me.TabPage5.Controls.Add(Me.ListViewCinematicUefa)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(505, 516)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Uefa Super Cup"
        Me.TabPage5.UseVisualStyleBackColor = True
        'ListViewCinematicUefa
        Me.ListViewCinematicUefa.BackColor = System.Drawing.SystemColors.Menu
        Me.ListViewCinematicUefa.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.ListViewCinematicUefa.FullRowSelect = True
        Me.ListViewCinematicUefa.GridLines = True
        Me.ListViewCinematicUefa.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewCinematicUefa.HideSelection = False
        Me.ListViewCinematicUefa.Location = New System.Drawing.Point(6, 8)
        Me.ListViewCinematicUefa.MultiSelect = False
        Me.ListViewCinematicUefa.Name = "ListViewCinematicUefa"
        Me.ListViewCinematicUefa.Size = New System.Drawing.Size(492, 501)
        Me.ListViewCinematicUefa.TabIndex = 461
        Me.ListViewCinematicUefa.UseCompatibleStateImageBehavior = False
        Me.ListViewCinematicUefa.View = System.Windows.Forms.View.Details
        'ColumnHeader13
        Me.ColumnHeader13.Text = "Stadiums"
        Me.ColumnHeader13.Width = 185
        'ColumnHeader14
        Me.ColumnHeader14.Text = "Camera #1"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader14.Width = 135
        'ColumnHeader15
        Me.ColumnHeader15.Text = "Camera #2"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 150
        'Cinematic
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 610)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ListBoxOffsetsCinematics2)
        Me.Controls.Add(Me.TextBoxPfad)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonEntpacken240)
        Me.Controls.Add(Me.ButtonEntpacken224)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ButtonEntpackenRelink)
        Me.Controls.Add(Me.ListBoxOBJ)
        Me.Controls.Add(Me.ListBoxCameraType)
        Me.Controls.Add(Me.ListBoxStadium)
        Me.Controls.Add(Me.ListBoxOffsetsCinematics)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Cinematic"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PES 2013 - Entrance Cinematic Settings / Relinker 1.0"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBoxOffsetsCinematics As System.Windows.Forms.ListBox
    Friend WithEvents ListViewCinematicExibition As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListBoxStadium As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxCameraType As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxOBJ As System.Windows.Forms.ListBox
    Friend WithEvents ButtonEntpackenRelink As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ButtonEntpacken224 As System.Windows.Forms.Button
    Friend WithEvents ButtonEntpacken240 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Unnamed184bindt09imgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Unnamed184bindt09imgToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPfad As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ListBoxOffsetsCinematics2 As System.Windows.Forms.ListBox
    Friend WithEvents BackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Unnamed184binToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadmeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Unnamed187bindt09imgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Unnamed188bindt09imgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Unnamed189bindt09imgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Unnamed190bindt09imToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Unnamed187imgdt09imgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Unnamed188bindt09imgToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Unnamed189bindt09imgToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Unnamed190bindt09imgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ListViewCinematicCL As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewCinematicEL As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewCinematicLibertadores As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewCinematicUefa As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader

End Class
