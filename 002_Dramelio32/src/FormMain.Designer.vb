<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenLayOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenODValuesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenNamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenDramelioFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveDramelioFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveExcelResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MergeDramelioFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitApplicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SampleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DilutionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ODValueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConcentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConcUndilutedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxNamesFileName = New System.Windows.Forms.TextBox()
        Me.TextBoxODFileName = New System.Windows.Forms.TextBox()
        Me.TextBoxLayOutName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxNrBlanks = New System.Windows.Forms.TextBox()
        Me.TextBoxBlankCV = New System.Windows.Forms.TextBox()
        Me.TextBoxMeanBlank = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxHiCutOD = New System.Windows.Forms.TextBox()
        Me.TextBoxLowCutOD = New System.Windows.Forms.TextBox()
        Me.TextBoxStdNrWells = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxStdBackC = New System.Windows.Forms.TextBox()
        Me.TextBoxStdMSqx1k = New System.Windows.Forms.TextBox()
        Me.TextBoxStdRsq = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBoxCVTol = New System.Windows.Forms.TextBox()
        Me.TextBoxHiTol = New System.Windows.Forms.TextBox()
        Me.TextBoxLowTol = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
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
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(908, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenLayOutToolStripMenuItem, Me.OpenODValuesToolStripMenuItem, Me.OpenNamesToolStripMenuItem, Me.OpenDramelioFileToolStripMenuItem, Me.SaveDramelioFileToolStripMenuItem, Me.SaveExcelResultsToolStripMenuItem, Me.MergeDramelioFilesToolStripMenuItem, Me.QuitApplicationToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.None
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'OpenLayOutToolStripMenuItem
        '
        Me.OpenLayOutToolStripMenuItem.Name = "OpenLayOutToolStripMenuItem"
        Me.OpenLayOutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.OpenLayOutToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.OpenLayOutToolStripMenuItem.Text = "Open Lay Out"
        '
        'OpenODValuesToolStripMenuItem
        '
        Me.OpenODValuesToolStripMenuItem.Name = "OpenODValuesToolStripMenuItem"
        Me.OpenODValuesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenODValuesToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.OpenODValuesToolStripMenuItem.Text = "Open OD Data"
        '
        'OpenNamesToolStripMenuItem
        '
        Me.OpenNamesToolStripMenuItem.Name = "OpenNamesToolStripMenuItem"
        Me.OpenNamesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.OpenNamesToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.OpenNamesToolStripMenuItem.Text = "Open Names"
        '
        'OpenDramelioFileToolStripMenuItem
        '
        Me.OpenDramelioFileToolStripMenuItem.Name = "OpenDramelioFileToolStripMenuItem"
        Me.OpenDramelioFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.OpenDramelioFileToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.OpenDramelioFileToolStripMenuItem.Text = "Open Dramelio File"
        '
        'SaveDramelioFileToolStripMenuItem
        '
        Me.SaveDramelioFileToolStripMenuItem.Name = "SaveDramelioFileToolStripMenuItem"
        Me.SaveDramelioFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveDramelioFileToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.SaveDramelioFileToolStripMenuItem.Text = "Save Dramelio File"
        '
        'SaveExcelResultsToolStripMenuItem
        '
        Me.SaveExcelResultsToolStripMenuItem.Name = "SaveExcelResultsToolStripMenuItem"
        Me.SaveExcelResultsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.SaveExcelResultsToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.SaveExcelResultsToolStripMenuItem.Text = "Save Excel Results"
        '
        'MergeDramelioFilesToolStripMenuItem
        '
        Me.MergeDramelioFilesToolStripMenuItem.Name = "MergeDramelioFilesToolStripMenuItem"
        Me.MergeDramelioFilesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MergeDramelioFilesToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.MergeDramelioFilesToolStripMenuItem.Text = "Merge Dramelio Files"
        '
        'QuitApplicationToolStripMenuItem
        '
        Me.QuitApplicationToolStripMenuItem.Name = "QuitApplicationToolStripMenuItem"
        Me.QuitApplicationToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuitApplicationToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.QuitApplicationToolStripMenuItem.Text = "Quit Application"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BlankToolStripMenuItem, Me.StandardToolStripMenuItem, Me.SampleToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'BlankToolStripMenuItem
        '
        Me.BlankToolStripMenuItem.Name = "BlankToolStripMenuItem"
        Me.BlankToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BlankToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.BlankToolStripMenuItem.Text = "Blanks"
        '
        'StandardToolStripMenuItem
        '
        Me.StandardToolStripMenuItem.Name = "StandardToolStripMenuItem"
        Me.StandardToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.StandardToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.StandardToolStripMenuItem.Text = "Standard"
        '
        'SampleToolStripMenuItem
        '
        Me.SampleToolStripMenuItem.Name = "SampleToolStripMenuItem"
        Me.SampleToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.SampleToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SampleToolStripMenuItem.Text = "Sample"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NameToolStripMenuItem, Me.LayOutToolStripMenuItem, Me.DilutionToolStripMenuItem, Me.ODValueToolStripMenuItem, Me.ConcentationToolStripMenuItem, Me.ConcUndilutedToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'NameToolStripMenuItem
        '
        Me.NameToolStripMenuItem.Name = "NameToolStripMenuItem"
        Me.NameToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.NameToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.NameToolStripMenuItem.Text = "Name"
        '
        'LayOutToolStripMenuItem
        '
        Me.LayOutToolStripMenuItem.Name = "LayOutToolStripMenuItem"
        Me.LayOutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.LayOutToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.LayOutToolStripMenuItem.Text = "Lay Out"
        '
        'DilutionToolStripMenuItem
        '
        Me.DilutionToolStripMenuItem.Name = "DilutionToolStripMenuItem"
        Me.DilutionToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.DilutionToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.DilutionToolStripMenuItem.Text = "Dilution"
        '
        'ODValueToolStripMenuItem
        '
        Me.ODValueToolStripMenuItem.Name = "ODValueToolStripMenuItem"
        Me.ODValueToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.ODValueToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ODValueToolStripMenuItem.Text = "OD Value"
        '
        'ConcentationToolStripMenuItem
        '
        Me.ConcentationToolStripMenuItem.Name = "ConcentationToolStripMenuItem"
        Me.ConcentationToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
        Me.ConcentationToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ConcentationToolStripMenuItem.Text = "Conc. in Well"
        '
        'ConcUndilutedToolStripMenuItem
        '
        Me.ConcUndilutedToolStripMenuItem.Name = "ConcUndilutedToolStripMenuItem"
        Me.ConcUndilutedToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D6), System.Windows.Forms.Keys)
        Me.ConcUndilutedToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ConcUndilutedToolStripMenuItem.Text = "Conc. Undiluted"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxNamesFileName)
        Me.GroupBox1.Controls.Add(Me.TextBoxODFileName)
        Me.GroupBox1.Controls.Add(Me.TextBoxLayOutName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 97)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Files Opened"
        '
        'TextBoxNamesFileName
        '
        Me.TextBoxNamesFileName.Location = New System.Drawing.Point(81, 68)
        Me.TextBoxNamesFileName.Name = "TextBoxNamesFileName"
        Me.TextBoxNamesFileName.Size = New System.Drawing.Size(147, 20)
        Me.TextBoxNamesFileName.TabIndex = 5
        '
        'TextBoxODFileName
        '
        Me.TextBoxODFileName.Location = New System.Drawing.Point(81, 42)
        Me.TextBoxODFileName.Name = "TextBoxODFileName"
        Me.TextBoxODFileName.Size = New System.Drawing.Size(147, 20)
        Me.TextBoxODFileName.TabIndex = 4
        '
        'TextBoxLayOutName
        '
        Me.TextBoxLayOutName.Location = New System.Drawing.Point(81, 16)
        Me.TextBoxLayOutName.Name = "TextBoxLayOutName"
        Me.TextBoxLayOutName.Size = New System.Drawing.Size(147, 20)
        Me.TextBoxLayOutName.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Names File"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "OD File"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lay Out File"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxNrBlanks)
        Me.GroupBox2.Controls.Add(Me.TextBoxBlankCV)
        Me.GroupBox2.Controls.Add(Me.TextBoxMeanBlank)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(253, 27)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(144, 97)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Blank Statistics"
        '
        'TextBoxNrBlanks
        '
        Me.TextBoxNrBlanks.Location = New System.Drawing.Point(79, 68)
        Me.TextBoxNrBlanks.Name = "TextBoxNrBlanks"
        Me.TextBoxNrBlanks.Size = New System.Drawing.Size(58, 20)
        Me.TextBoxNrBlanks.TabIndex = 5
        '
        'TextBoxBlankCV
        '
        Me.TextBoxBlankCV.Location = New System.Drawing.Point(79, 42)
        Me.TextBoxBlankCV.Name = "TextBoxBlankCV"
        Me.TextBoxBlankCV.Size = New System.Drawing.Size(58, 20)
        Me.TextBoxBlankCV.TabIndex = 4
        '
        'TextBoxMeanBlank
        '
        Me.TextBoxMeanBlank.Location = New System.Drawing.Point(79, 16)
        Me.TextBoxMeanBlank.Name = "TextBoxMeanBlank"
        Me.TextBoxMeanBlank.Size = New System.Drawing.Size(58, 20)
        Me.TextBoxMeanBlank.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Nr of Wells"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Blank CV (%)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Mean Blank"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxHiCutOD)
        Me.GroupBox3.Controls.Add(Me.TextBoxLowCutOD)
        Me.GroupBox3.Controls.Add(Me.TextBoxStdNrWells)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TextBoxStdBackC)
        Me.GroupBox3.Controls.Add(Me.TextBoxStdMSqx1k)
        Me.GroupBox3.Controls.Add(Me.TextBoxStdRsq)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Location = New System.Drawing.Point(403, 27)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(322, 97)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Standard Statistics"
        '
        'TextBoxHiCutOD
        '
        Me.TextBoxHiCutOD.Location = New System.Drawing.Point(258, 67)
        Me.TextBoxHiCutOD.Name = "TextBoxHiCutOD"
        Me.TextBoxHiCutOD.Size = New System.Drawing.Size(54, 20)
        Me.TextBoxHiCutOD.TabIndex = 11
        '
        'TextBoxLowCutOD
        '
        Me.TextBoxLowCutOD.Location = New System.Drawing.Point(258, 41)
        Me.TextBoxLowCutOD.Name = "TextBoxLowCutOD"
        Me.TextBoxLowCutOD.Size = New System.Drawing.Size(54, 20)
        Me.TextBoxLowCutOD.TabIndex = 10
        '
        'TextBoxStdNrWells
        '
        Me.TextBoxStdNrWells.Location = New System.Drawing.Point(258, 15)
        Me.TextBoxStdNrWells.Name = "TextBoxStdNrWells"
        Me.TextBoxStdNrWells.Size = New System.Drawing.Size(54, 20)
        Me.TextBoxStdNrWells.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(187, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "High cut OD"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(187, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Low cut OD"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(187, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Nr of Wells"
        '
        'TextBoxStdBackC
        '
        Me.TextBoxStdBackC.Location = New System.Drawing.Point(93, 68)
        Me.TextBoxStdBackC.Name = "TextBoxStdBackC"
        Me.TextBoxStdBackC.Size = New System.Drawing.Size(88, 20)
        Me.TextBoxStdBackC.TabIndex = 5
        '
        'TextBoxStdMSqx1k
        '
        Me.TextBoxStdMSqx1k.Location = New System.Drawing.Point(93, 42)
        Me.TextBoxStdMSqx1k.Name = "TextBoxStdMSqx1k"
        Me.TextBoxStdMSqx1k.Size = New System.Drawing.Size(88, 20)
        Me.TextBoxStdMSqx1k.TabIndex = 4
        '
        'TextBoxStdRsq
        '
        Me.TextBoxStdRsq.Location = New System.Drawing.Point(93, 16)
        Me.TextBoxStdRsq.Name = "TextBoxStdRsq"
        Me.TextBoxStdRsq.Size = New System.Drawing.Size(88, 20)
        Me.TextBoxStdRsq.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Conc Undil calc"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Mean Sq x 1k"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "R square"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBoxCVTol)
        Me.GroupBox4.Controls.Add(Me.TextBoxHiTol)
        Me.GroupBox4.Controls.Add(Me.TextBoxLowTol)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Location = New System.Drawing.Point(731, 27)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(168, 97)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Cut-off Settings"
        '
        'TextBoxCVTol
        '
        Me.TextBoxCVTol.Location = New System.Drawing.Point(104, 67)
        Me.TextBoxCVTol.Name = "TextBoxCVTol"
        Me.TextBoxCVTol.Size = New System.Drawing.Size(58, 20)
        Me.TextBoxCVTol.TabIndex = 5
        '
        'TextBoxHiTol
        '
        Me.TextBoxHiTol.Location = New System.Drawing.Point(104, 41)
        Me.TextBoxHiTol.Name = "TextBoxHiTol"
        Me.TextBoxHiTol.Size = New System.Drawing.Size(58, 20)
        Me.TextBoxHiTol.TabIndex = 4
        '
        'TextBoxLowTol
        '
        Me.TextBoxLowTol.Location = New System.Drawing.Point(104, 15)
        Me.TextBoxLowTol.Name = "TextBoxLowTol"
        Me.TextBoxLowTol.Size = New System.Drawing.Size(58, 20)
        Me.TextBoxLowTol.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "CV Warning"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "High Tolerance"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Low Tolerance"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.DataGridView1)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 138)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(887, 224)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Plate View"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(9, 198)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(18, 16)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "H"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(9, 176)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(18, 16)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "G"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(9, 154)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 16)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "F"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(9, 132)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 16)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "E"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 110)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(18, 16)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "D"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 86)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 16)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "C"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(9, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 16)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "B"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(9, 42)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 16)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "A"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12})
        Me.DataGridView1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DataGridView1.Location = New System.Drawing.Point(30, 19)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.Size = New System.Drawing.Size(844, 198)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 70
        '
        'Column2
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column2.Frozen = True
        Me.Column2.HeaderText = "2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 70
        '
        'Column3
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column3.Frozen = True
        Me.Column3.HeaderText = "3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 70
        '
        'Column4
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column4.Frozen = True
        Me.Column4.HeaderText = "4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 70
        '
        'Column5
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle18
        Me.Column5.Frozen = True
        Me.Column5.HeaderText = "5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 70
        '
        'Column6
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle19
        Me.Column6.Frozen = True
        Me.Column6.HeaderText = "6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 70
        '
        'Column7
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column7.Frozen = True
        Me.Column7.HeaderText = "7"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 70
        '
        'Column8
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle21
        Me.Column8.Frozen = True
        Me.Column8.HeaderText = "8"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 70
        '
        'Column9
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle22
        Me.Column9.Frozen = True
        Me.Column9.HeaderText = "9"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 70
        '
        'Column10
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle23
        Me.Column10.Frozen = True
        Me.Column10.HeaderText = "10"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 70
        '
        'Column11
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle24
        Me.Column11.Frozen = True
        Me.Column11.HeaderText = "11"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 70
        '
        'Column12
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle25
        Me.Column12.Frozen = True
        Me.Column12.HeaderText = "12"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 70
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(908, 379)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormMain"
        Me.Text = "Dramelio 3.2"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenLayOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenODValuesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenNamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SampleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DilutionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ODValueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConcentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxNamesFileName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxODFileName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLayOutName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxNrBlanks As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBlankCV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMeanBlank As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ConcUndilutedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxStdBackC As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxStdMSqx1k As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxStdRsq As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxHiCutOD As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLowCutOD As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxStdNrWells As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxCVTol As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHiTol As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLowTol As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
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
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenDramelioFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDramelioFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveExcelResultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MergeDramelioFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitApplicationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
