<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ListFiles = New System.Windows.Forms.ListBox
        Me.MenuGluIT = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NewProyectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadProyectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveProyectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PreviewGluedImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ScrollPreview = New System.Windows.Forms.HScrollBar
        Me.PicturePreview = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ButtonDown = New System.Windows.Forms.Button
        Me.ButtonUp = New System.Windows.Forms.Button
        Me.ButtonClear = New System.Windows.Forms.Button
        Me.ButtonDel = New System.Windows.Forms.Button
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckDownUp = New System.Windows.Forms.CheckBox
        Me.NumericColumns = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonGlueIT = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.NumericDelay = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.ButtonStop = New System.Windows.Forms.Button
        Me.ButtonPlay = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ButtonExit = New System.Windows.Forms.Button
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureAlphaGrid = New System.Windows.Forms.PictureBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.MenuGluIT.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PicturePreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.NumericColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureAlphaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListFiles)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 312)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Images"
        '
        'ListFiles
        '
        Me.ListFiles.FormattingEnabled = True
        Me.ListFiles.HorizontalScrollbar = True
        Me.ListFiles.Location = New System.Drawing.Point(8, 16)
        Me.ListFiles.Name = "ListFiles"
        Me.ListFiles.ScrollAlwaysVisible = True
        Me.ListFiles.Size = New System.Drawing.Size(232, 277)
        Me.ListFiles.TabIndex = 8
        '
        'MenuGluIT
        '
        Me.MenuGluIT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.PreviewToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuGluIT.Location = New System.Drawing.Point(0, 0)
        Me.MenuGluIT.Name = "MenuGluIT"
        Me.MenuGluIT.Size = New System.Drawing.Size(536, 24)
        Me.MenuGluIT.TabIndex = 3
        Me.MenuGluIT.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewProyectToolStripMenuItem, Me.LoadProyectToolStripMenuItem, Me.SaveProyectToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem1.Text = "File"
        '
        'NewProyectToolStripMenuItem
        '
        Me.NewProyectToolStripMenuItem.Name = "NewProyectToolStripMenuItem"
        Me.NewProyectToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.NewProyectToolStripMenuItem.Text = "New Proyect"
        '
        'LoadProyectToolStripMenuItem
        '
        Me.LoadProyectToolStripMenuItem.Name = "LoadProyectToolStripMenuItem"
        Me.LoadProyectToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LoadProyectToolStripMenuItem.Text = "Load Proyect"
        '
        'SaveProyectToolStripMenuItem
        '
        Me.SaveProyectToolStripMenuItem.Name = "SaveProyectToolStripMenuItem"
        Me.SaveProyectToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveProyectToolStripMenuItem.Text = "Save Proyect"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'PreviewToolStripMenuItem
        '
        Me.PreviewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewGluedImageToolStripMenuItem})
        Me.PreviewToolStripMenuItem.Name = "PreviewToolStripMenuItem"
        Me.PreviewToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.PreviewToolStripMenuItem.Text = "Preview"
        '
        'PreviewGluedImageToolStripMenuItem
        '
        Me.PreviewGluedImageToolStripMenuItem.Name = "PreviewGluedImageToolStripMenuItem"
        Me.PreviewGluedImageToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.PreviewGluedImageToolStripMenuItem.Text = "Preview Glued Image"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem1})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem1.Text = "About"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ScrollPreview)
        Me.GroupBox2.Controls.Add(Me.PicturePreview)
        Me.GroupBox2.Location = New System.Drawing.Point(264, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(272, 304)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Preview"
        '
        'ScrollPreview
        '
        Me.ScrollPreview.Cursor = System.Windows.Forms.Cursors.Default
        Me.ScrollPreview.LargeChange = 1
        Me.ScrollPreview.Location = New System.Drawing.Point(8, 272)
        Me.ScrollPreview.Name = "ScrollPreview"
        Me.ScrollPreview.Size = New System.Drawing.Size(256, 20)
        Me.ScrollPreview.TabIndex = 1
        '
        'PicturePreview
        '
        Me.PicturePreview.BackColor = System.Drawing.Color.Black
        Me.PicturePreview.Location = New System.Drawing.Point(8, 16)
        Me.PicturePreview.Name = "PicturePreview"
        Me.PicturePreview.Size = New System.Drawing.Size(256, 256)
        Me.PicturePreview.TabIndex = 0
        Me.PicturePreview.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonDown)
        Me.GroupBox3.Controls.Add(Me.ButtonUp)
        Me.GroupBox3.Controls.Add(Me.ButtonClear)
        Me.GroupBox3.Controls.Add(Me.ButtonDel)
        Me.GroupBox3.Controls.Add(Me.ButtonAdd)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 352)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(176, 176)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Step 1 - Add Files"
        '
        'ButtonDown
        '
        Me.ButtonDown.Location = New System.Drawing.Point(88, 56)
        Me.ButtonDown.Name = "ButtonDown"
        Me.ButtonDown.Size = New System.Drawing.Size(80, 24)
        Me.ButtonDown.TabIndex = 4
        Me.ButtonDown.Text = "Move Down"
        Me.ButtonDown.UseVisualStyleBackColor = True
        '
        'ButtonUp
        '
        Me.ButtonUp.Location = New System.Drawing.Point(88, 24)
        Me.ButtonUp.Name = "ButtonUp"
        Me.ButtonUp.Size = New System.Drawing.Size(80, 24)
        Me.ButtonUp.TabIndex = 3
        Me.ButtonUp.Text = "Move Up"
        Me.ButtonUp.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(8, 88)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(72, 24)
        Me.ButtonClear.TabIndex = 2
        Me.ButtonClear.Text = "Clear"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonDel
        '
        Me.ButtonDel.Location = New System.Drawing.Point(8, 56)
        Me.ButtonDel.Name = "ButtonDel"
        Me.ButtonDel.Size = New System.Drawing.Size(72, 24)
        Me.ButtonDel.TabIndex = 1
        Me.ButtonDel.Text = "Delete"
        Me.ButtonDel.UseVisualStyleBackColor = True
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(8, 24)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(72, 24)
        Me.ButtonAdd.TabIndex = 0
        Me.ButtonAdd.Text = "Add"
        Me.ButtonAdd.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckDownUp)
        Me.GroupBox4.Controls.Add(Me.NumericColumns)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.ButtonGlueIT)
        Me.GroupBox4.Location = New System.Drawing.Point(192, 352)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(120, 176)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Step 2 - Glue IT"
        '
        'CheckDownUp
        '
        Me.CheckDownUp.AutoSize = True
        Me.CheckDownUp.Location = New System.Drawing.Point(16, 152)
        Me.CheckDownUp.Name = "CheckDownUp"
        Me.CheckDownUp.Size = New System.Drawing.Size(81, 17)
        Me.CheckDownUp.TabIndex = 4
        Me.CheckDownUp.Text = "Down to up"
        Me.CheckDownUp.UseVisualStyleBackColor = True
        '
        'NumericColumns
        '
        Me.NumericColumns.Location = New System.Drawing.Point(16, 120)
        Me.NumericColumns.Name = "NumericColumns"
        Me.NumericColumns.Size = New System.Drawing.Size(88, 20)
        Me.NumericColumns.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Number of columns"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ButtonGlueIT
        '
        Me.ButtonGlueIT.Location = New System.Drawing.Point(8, 24)
        Me.ButtonGlueIT.Name = "ButtonGlueIT"
        Me.ButtonGlueIT.Size = New System.Drawing.Size(104, 72)
        Me.ButtonGlueIT.TabIndex = 1
        Me.ButtonGlueIT.Text = "Glue IT"
        Me.ButtonGlueIT.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.NumericDelay)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.ButtonStop)
        Me.GroupBox5.Controls.Add(Me.ButtonPlay)
        Me.GroupBox5.Location = New System.Drawing.Point(320, 352)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(104, 176)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Step 3 - Preview"
        '
        'NumericDelay
        '
        Me.NumericDelay.Location = New System.Drawing.Point(16, 120)
        Me.NumericDelay.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericDelay.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericDelay.Name = "NumericDelay"
        Me.NumericDelay.Size = New System.Drawing.Size(80, 20)
        Me.NumericDelay.TabIndex = 5
        Me.NumericDelay.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Delay Milisec:"
        '
        'ButtonStop
        '
        Me.ButtonStop.Location = New System.Drawing.Point(16, 56)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(80, 24)
        Me.ButtonStop.TabIndex = 2
        Me.ButtonStop.Text = "Stop"
        Me.ButtonStop.UseVisualStyleBackColor = True
        '
        'ButtonPlay
        '
        Me.ButtonPlay.Location = New System.Drawing.Point(16, 24)
        Me.ButtonPlay.Name = "ButtonPlay"
        Me.ButtonPlay.Size = New System.Drawing.Size(80, 24)
        Me.ButtonPlay.TabIndex = 1
        Me.ButtonPlay.Text = "Play"
        Me.ButtonPlay.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ButtonExit)
        Me.GroupBox6.Controls.Add(Me.ButtonSave)
        Me.GroupBox6.Location = New System.Drawing.Point(432, 352)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(96, 176)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Step 4 - Save"
        '
        'ButtonExit
        '
        Me.ButtonExit.Location = New System.Drawing.Point(8, 120)
        Me.ButtonExit.Name = "ButtonExit"
        Me.ButtonExit.Size = New System.Drawing.Size(80, 24)
        Me.ButtonExit.TabIndex = 2
        Me.ButtonExit.Text = "Exit"
        Me.ButtonExit.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(8, 24)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(80, 56)
        Me.ButtonSave.TabIndex = 1
        Me.ButtonSave.Text = "Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PictureAlphaGrid
        '
        Me.PictureAlphaGrid.Image = CType(resources.GetObject("PictureAlphaGrid.Image"), System.Drawing.Image)
        Me.PictureAlphaGrid.Location = New System.Drawing.Point(568, 368)
        Me.PictureAlphaGrid.Name = "PictureAlphaGrid"
        Me.PictureAlphaGrid.Size = New System.Drawing.Size(88, 120)
        Me.PictureAlphaGrid.TabIndex = 9
        Me.PictureAlphaGrid.TabStop = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 531)
        Me.Controls.Add(Me.PictureAlphaGrid)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuGluIT)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuGluIT
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Obverel Glue IT"
        Me.GroupBox1.ResumeLayout(False)
        Me.MenuGluIT.ResumeLayout(False)
        Me.MenuGluIT.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PicturePreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.NumericColumns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NumericDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.PictureAlphaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuGluIT As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewProyectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadProyectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveProyectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewGluedImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PicturePreview As System.Windows.Forms.PictureBox
    Friend WithEvents ScrollPreview As System.Windows.Forms.HScrollBar
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonDel As System.Windows.Forms.Button
    Friend WithEvents ButtonDown As System.Windows.Forms.Button
    Friend WithEvents ButtonUp As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonGlueIT As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListFiles As System.Windows.Forms.ListBox
    Friend WithEvents NumericColumns As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckDownUp As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonStop As System.Windows.Forms.Button
    Friend WithEvents ButtonPlay As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonExit As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureAlphaGrid As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

End Class
