<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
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
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxLowTol = New System.Windows.Forms.TextBox()
        Me.TextBoxCV = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxHiTol = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ListBoxStdReplics = New System.Windows.Forms.ListBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxStdConcUndil = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxStdName = New System.Windows.Forms.TextBox()
        Me.TextBoxStdDilFac = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxStdDil1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListBoxSampleReplics = New System.Windows.Forms.ListBox()
        Me.TextBoxSampleDilFac = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxSampleDil1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefineBlankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefineStandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefineSampleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteBlanksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteStandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteLastSampleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditSamplesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DilutionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ButtonStd = New System.Windows.Forms.Button()
        Me.ButtonSample = New System.Windows.Forms.Button()
        Me.ButtonBlank = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ButtonSampleDel = New System.Windows.Forms.Button()
        Me.ButtonBlankDel = New System.Windows.Forms.Button()
        Me.ButtonStdDel = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxLowTol)
        Me.GroupBox3.Controls.Add(Me.TextBoxCV)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.TextBoxHiTol)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 39)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(178, 104)
        Me.GroupBox3.TabIndex = 145
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Cut Off Settings"
        '
        'TextBoxLowTol
        '
        Me.TextBoxLowTol.Location = New System.Drawing.Point(98, 20)
        Me.TextBoxLowTol.Name = "TextBoxLowTol"
        Me.TextBoxLowTol.Size = New System.Drawing.Size(65, 20)
        Me.TextBoxLowTol.TabIndex = 120
        '
        'TextBoxCV
        '
        Me.TextBoxCV.Location = New System.Drawing.Point(98, 74)
        Me.TextBoxCV.Name = "TextBoxCV"
        Me.TextBoxCV.Size = New System.Drawing.Size(65, 20)
        Me.TextBoxCV.TabIndex = 134
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 77)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(38, 13)
        Me.Label35.TabIndex = 157
        Me.Label35.Text = "CV (%)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(7, 51)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(62, 13)
        Me.Label34.TabIndex = 155
        Me.Label34.Text = "Hi x MaxOd"
        '
        'TextBoxHiTol
        '
        Me.TextBoxHiTol.Location = New System.Drawing.Point(99, 46)
        Me.TextBoxHiTol.Name = "TextBoxHiTol"
        Me.TextBoxHiTol.Size = New System.Drawing.Size(64, 20)
        Me.TextBoxHiTol.TabIndex = 121
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(7, 23)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(65, 13)
        Me.Label33.TabIndex = 159
        Me.Label33.Text = "Low x Blank"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListBoxStdReplics)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBoxStdConcUndil)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBoxStdName)
        Me.GroupBox1.Controls.Add(Me.TextBoxStdDilFac)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxStdDil1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(221, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(419, 104)
        Me.GroupBox1.TabIndex = 146
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Standard Settings"
        '
        'ListBoxStdReplics
        '
        Me.ListBoxStdReplics.FormattingEnabled = True
        Me.ListBoxStdReplics.Items.AddRange(New Object() {"Singlet", "Duplicate", "Triplicate", "Quadruplicate"})
        Me.ListBoxStdReplics.Location = New System.Drawing.Point(293, 23)
        Me.ListBoxStdReplics.Name = "ListBoxStdReplics"
        Me.ListBoxStdReplics.Size = New System.Drawing.Size(110, 17)
        Me.ListBoxStdReplics.TabIndex = 163
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(209, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 162
        Me.Label8.Text = "Replicates"
        '
        'TextBoxStdConcUndil
        '
        Me.TextBoxStdConcUndil.Location = New System.Drawing.Point(98, 48)
        Me.TextBoxStdConcUndil.Name = "TextBoxStdConcUndil"
        Me.TextBoxStdConcUndil.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxStdConcUndil.TabIndex = 160
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 161
        Me.Label4.Text = "Conc. Undiluted"
        '
        'TextBoxStdName
        '
        Me.TextBoxStdName.Location = New System.Drawing.Point(98, 20)
        Me.TextBoxStdName.Name = "TextBoxStdName"
        Me.TextBoxStdName.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxStdName.TabIndex = 120
        '
        'TextBoxStdDilFac
        '
        Me.TextBoxStdDilFac.Location = New System.Drawing.Point(294, 74)
        Me.TextBoxStdDilFac.Name = "TextBoxStdDilFac"
        Me.TextBoxStdDilFac.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxStdDilFac.TabIndex = 134
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(210, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 157
        Me.Label1.Text = "Dilution Factor "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(209, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 155
        Me.Label2.Text = "First Dilution"
        '
        'TextBoxStdDil1
        '
        Me.TextBoxStdDil1.Location = New System.Drawing.Point(294, 46)
        Me.TextBoxStdDil1.Name = "TextBoxStdDil1"
        Me.TextBoxStdDil1.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxStdDil1.TabIndex = 121
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 159
        Me.Label3.Text = "Standard Name"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListBoxSampleReplics)
        Me.GroupBox2.Controls.Add(Me.TextBoxSampleDilFac)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TextBoxSampleDil1)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(670, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(213, 104)
        Me.GroupBox2.TabIndex = 147
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Default Sample Settings"
        '
        'ListBoxSampleReplics
        '
        Me.ListBoxSampleReplics.FormattingEnabled = True
        Me.ListBoxSampleReplics.Items.AddRange(New Object() {"Singlet", "Duplicate", "Triplicate", "Quadruplicate"})
        Me.ListBoxSampleReplics.Location = New System.Drawing.Point(88, 23)
        Me.ListBoxSampleReplics.Name = "ListBoxSampleReplics"
        Me.ListBoxSampleReplics.Size = New System.Drawing.Size(110, 17)
        Me.ListBoxSampleReplics.TabIndex = 160
        '
        'TextBoxSampleDilFac
        '
        Me.TextBoxSampleDilFac.Location = New System.Drawing.Point(89, 74)
        Me.TextBoxSampleDilFac.Name = "TextBoxSampleDilFac"
        Me.TextBoxSampleDilFac.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxSampleDilFac.TabIndex = 134
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 157
        Me.Label5.Text = "Dilution Factor"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 155
        Me.Label6.Text = "First Dilution"
        '
        'TextBoxSampleDil1
        '
        Me.TextBoxSampleDil1.Location = New System.Drawing.Point(89, 46)
        Me.TextBoxSampleDil1.Name = "TextBoxSampleDil1"
        Me.TextBoxSampleDil1.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxSampleDil1.TabIndex = 121
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 159
        Me.Label7.Text = "Replicates"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.DefineToolStripMenuItem, Me.ViewToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(894, 24)
        Me.MenuStrip1.TabIndex = 151
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.QuitToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem1.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.QuitToolStripMenuItem.Text = "Quit"
        '
        'DefineToolStripMenuItem
        '
        Me.DefineToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefineBlankToolStripMenuItem, Me.DefineStandardToolStripMenuItem, Me.DefineSampleToolStripMenuItem, Me.DeleteBlanksToolStripMenuItem, Me.DeleteStandardToolStripMenuItem, Me.DeleteLastSampleToolStripMenuItem, Me.EditSamplesToolStripMenuItem})
        Me.DefineToolStripMenuItem.Name = "DefineToolStripMenuItem"
        Me.DefineToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.DefineToolStripMenuItem.Text = "Define"
        '
        'DefineBlankToolStripMenuItem
        '
        Me.DefineBlankToolStripMenuItem.Name = "DefineBlankToolStripMenuItem"
        Me.DefineBlankToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+B"
        Me.DefineBlankToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.DefineBlankToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.DefineBlankToolStripMenuItem.Text = "Define Blank"
        '
        'DefineStandardToolStripMenuItem
        '
        Me.DefineStandardToolStripMenuItem.Name = "DefineStandardToolStripMenuItem"
        Me.DefineStandardToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.DefineStandardToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.DefineStandardToolStripMenuItem.Text = "Define Standard"
        '
        'DefineSampleToolStripMenuItem
        '
        Me.DefineSampleToolStripMenuItem.Name = "DefineSampleToolStripMenuItem"
        Me.DefineSampleToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.DefineSampleToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.DefineSampleToolStripMenuItem.Text = "Define Sample"
        '
        'DeleteBlanksToolStripMenuItem
        '
        Me.DeleteBlanksToolStripMenuItem.Name = "DeleteBlanksToolStripMenuItem"
        Me.DeleteBlanksToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.DeleteBlanksToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.DeleteBlanksToolStripMenuItem.Text = "Delete Blanks"
        '
        'DeleteStandardToolStripMenuItem
        '
        Me.DeleteStandardToolStripMenuItem.Name = "DeleteStandardToolStripMenuItem"
        Me.DeleteStandardToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.DeleteStandardToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.DeleteStandardToolStripMenuItem.Text = "Delete Standard"
        '
        'DeleteLastSampleToolStripMenuItem
        '
        Me.DeleteLastSampleToolStripMenuItem.Name = "DeleteLastSampleToolStripMenuItem"
        Me.DeleteLastSampleToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.DeleteLastSampleToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.DeleteLastSampleToolStripMenuItem.Text = "Delete last Sample"
        '
        'EditSamplesToolStripMenuItem
        '
        Me.EditSamplesToolStripMenuItem.Name = "EditSamplesToolStripMenuItem"
        Me.EditSamplesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.EditSamplesToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.EditSamplesToolStripMenuItem.Text = "Edit Samples"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NamesToolStripMenuItem, Me.LayOutToolStripMenuItem, Me.DilutionsToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'NamesToolStripMenuItem
        '
        Me.NamesToolStripMenuItem.Name = "NamesToolStripMenuItem"
        Me.NamesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.NamesToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.NamesToolStripMenuItem.Text = "Names"
        '
        'LayOutToolStripMenuItem
        '
        Me.LayOutToolStripMenuItem.Name = "LayOutToolStripMenuItem"
        Me.LayOutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.LayOutToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.LayOutToolStripMenuItem.Text = "Lay Out"
        '
        'DilutionsToolStripMenuItem
        '
        Me.DilutionsToolStripMenuItem.Name = "DilutionsToolStripMenuItem"
        Me.DilutionsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.DilutionsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.DilutionsToolStripMenuItem.Text = "Dilutions"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ButtonStd)
        Me.GroupBox4.Controls.Add(Me.ButtonSample)
        Me.GroupBox4.Controls.Add(Me.ButtonBlank)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 149)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(364, 63)
        Me.GroupBox4.TabIndex = 160
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Define Locations"
        '
        'ButtonStd
        '
        Me.ButtonStd.Location = New System.Drawing.Point(129, 19)
        Me.ButtonStd.Name = "ButtonStd"
        Me.ButtonStd.Size = New System.Drawing.Size(107, 33)
        Me.ButtonStd.TabIndex = 152
        Me.ButtonStd.Text = "Standard Ctrl + T"
        Me.ButtonStd.UseVisualStyleBackColor = True
        '
        'ButtonSample
        '
        Me.ButtonSample.Location = New System.Drawing.Point(248, 19)
        Me.ButtonSample.Name = "ButtonSample"
        Me.ButtonSample.Size = New System.Drawing.Size(107, 33)
        Me.ButtonSample.TabIndex = 151
        Me.ButtonSample.Text = "Sample Ctrl + U"
        Me.ButtonSample.UseVisualStyleBackColor = True
        '
        'ButtonBlank
        '
        Me.ButtonBlank.Location = New System.Drawing.Point(11, 19)
        Me.ButtonBlank.Name = "ButtonBlank"
        Me.ButtonBlank.Size = New System.Drawing.Size(107, 33)
        Me.ButtonBlank.TabIndex = 150
        Me.ButtonBlank.Text = "Blank Ctrl + B"
        Me.ButtonBlank.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ButtonSampleDel)
        Me.GroupBox5.Controls.Add(Me.ButtonBlankDel)
        Me.GroupBox5.Controls.Add(Me.ButtonStdDel)
        Me.GroupBox5.Location = New System.Drawing.Point(519, 146)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(364, 63)
        Me.GroupBox5.TabIndex = 161
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Delete Locations"
        '
        'ButtonSampleDel
        '
        Me.ButtonSampleDel.Location = New System.Drawing.Point(248, 19)
        Me.ButtonSampleDel.Name = "ButtonSampleDel"
        Me.ButtonSampleDel.Size = New System.Drawing.Size(107, 33)
        Me.ButtonSampleDel.TabIndex = 151
        Me.ButtonSampleDel.Text = "Sample Alt + U"
        Me.ButtonSampleDel.UseVisualStyleBackColor = True
        '
        'ButtonBlankDel
        '
        Me.ButtonBlankDel.Location = New System.Drawing.Point(11, 19)
        Me.ButtonBlankDel.Name = "ButtonBlankDel"
        Me.ButtonBlankDel.Size = New System.Drawing.Size(107, 33)
        Me.ButtonBlankDel.TabIndex = 150
        Me.ButtonBlankDel.Text = "Blank Alt + B"
        Me.ButtonBlankDel.UseVisualStyleBackColor = True
        '
        'ButtonStdDel
        '
        Me.ButtonStdDel.Location = New System.Drawing.Point(129, 19)
        Me.ButtonStdDel.Name = "ButtonStdDel"
        Me.ButtonStdDel.Size = New System.Drawing.Size(107, 33)
        Me.ButtonStdDel.TabIndex = 148
        Me.ButtonStdDel.Text = "Standard Alt + T"
        Me.ButtonStdDel.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.DataGridView1)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 218)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(871, 225)
        Me.GroupBox6.TabIndex = 162
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Plate View"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 195)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 16)
        Me.Label16.TabIndex = 168
        Me.Label16.Text = "H"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(4, 173)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(18, 16)
        Me.Label15.TabIndex = 167
        Me.Label15.Text = "G"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 151)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 16)
        Me.Label14.TabIndex = 166
        Me.Label14.Text = "F"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(4, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 16)
        Me.Label13.TabIndex = 165
        Me.Label13.Text = "E"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 106)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 16)
        Me.Label12.TabIndex = 164
        Me.Label12.Text = "D"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(4, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 16)
        Me.Label11.TabIndex = 163
        Me.Label11.Text = "C"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 16)
        Me.Label10.TabIndex = 162
        Me.Label10.Text = "B"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 16)
        Me.Label9.TabIndex = 161
        Me.Label9.Text = "A"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12})
        Me.DataGridView1.Location = New System.Drawing.Point(24, 18)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.NullValue = Nothing
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 10
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView1.Size = New System.Drawing.Size(841, 204)
        Me.DataGridView1.TabIndex = 160
        '
        'Column1
        '
        Me.Column1.HeaderText = "1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 70
        '
        'Column2
        '
        Me.Column2.HeaderText = "2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 70
        '
        'Column3
        '
        Me.Column3.HeaderText = "3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 70
        '
        'Column4
        '
        Me.Column4.HeaderText = "4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 70
        '
        'Column5
        '
        Me.Column5.HeaderText = "5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 70
        '
        'Column6
        '
        Me.Column6.HeaderText = "6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 70
        '
        'Column7
        '
        Me.Column7.HeaderText = "7"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 70
        '
        'Column8
        '
        Me.Column8.HeaderText = "8"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column8.Width = 70
        '
        'Column9
        '
        Me.Column9.HeaderText = "9"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.Width = 70
        '
        'Column10
        '
        Me.Column10.HeaderText = "10"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column10.Width = 70
        '
        'Column11
        '
        Me.Column11.HeaderText = "11"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column11.Width = 70
        '
        'Column12
        '
        Me.Column12.HeaderText = "12"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column12.Width = 70
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 457)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormMain"
        Me.Text = "Dramelio Lay Out 2.0"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxLowTol As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCV As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBoxHiTol As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxStdConcUndil As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStdName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxStdDilFac As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStdDil1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSampleDilFac As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSampleDil1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ListBoxSampleReplics As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxStdReplics As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefineBlankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefineStandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefineSampleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteBlanksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteStandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteLastSampleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DilutionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSample As System.Windows.Forms.Button
    Friend WithEvents ButtonBlank As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSampleDel As System.Windows.Forms.Button
    Friend WithEvents ButtonBlankDel As System.Windows.Forms.Button
    Friend WithEvents ButtonStdDel As System.Windows.Forms.Button
    Friend WithEvents ButtonStd As System.Windows.Forms.Button
    Friend WithEvents EditSamplesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
