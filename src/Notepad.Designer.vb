<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Notepad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Notepad))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TempSaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TempSaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TempOpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TempDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TempAllDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CodingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UTF8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UTF7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UTF32ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASCIIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnicodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BigEndianUnicodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(794, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.ToolStripSeparator2, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.TempSaveToolStripMenuItem, Me.TempSaveAsToolStripMenuItem, Me.TempOpenToolStripMenuItem, Me.TempDeleteToolStripMenuItem, Me.TempAllDeleteToolStripMenuItem, Me.ToolStripSeparator3, Me.CodingToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(272, 6)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.OpenToolStripMenuItem.Text = "Open text file"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save as"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(272, 6)
        '
        'TempSaveToolStripMenuItem
        '
        Me.TempSaveToolStripMenuItem.Name = "TempSaveToolStripMenuItem"
        Me.TempSaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.TempSaveToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.TempSaveToolStripMenuItem.Text = "Temp save"
        '
        'TempSaveAsToolStripMenuItem
        '
        Me.TempSaveAsToolStripMenuItem.Name = "TempSaveAsToolStripMenuItem"
        Me.TempSaveAsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.TempSaveAsToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.TempSaveAsToolStripMenuItem.Text = "Temp save as"
        '
        'TempOpenToolStripMenuItem
        '
        Me.TempOpenToolStripMenuItem.Name = "TempOpenToolStripMenuItem"
        Me.TempOpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.TempOpenToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.TempOpenToolStripMenuItem.Text = "Temp open"
        '
        'TempDeleteToolStripMenuItem
        '
        Me.TempDeleteToolStripMenuItem.Name = "TempDeleteToolStripMenuItem"
        Me.TempDeleteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.TempDeleteToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.TempDeleteToolStripMenuItem.Text = "Temp delete"
        '
        'TempAllDeleteToolStripMenuItem
        '
        Me.TempAllDeleteToolStripMenuItem.Name = "TempAllDeleteToolStripMenuItem"
        Me.TempAllDeleteToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.TempAllDeleteToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.TempAllDeleteToolStripMenuItem.Text = "Temp all delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(272, 6)
        '
        'CodingToolStripMenuItem
        '
        Me.CodingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UTF8ToolStripMenuItem, Me.UTF7ToolStripMenuItem, Me.UTF32ToolStripMenuItem, Me.ASCIIToolStripMenuItem, Me.UnicodeToolStripMenuItem, Me.BigEndianUnicodeToolStripMenuItem})
        Me.CodingToolStripMenuItem.Name = "CodingToolStripMenuItem"
        Me.CodingToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CodingToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.CodingToolStripMenuItem.Text = "Coding"
        '
        'UTF8ToolStripMenuItem
        '
        Me.UTF8ToolStripMenuItem.Checked = True
        Me.UTF8ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UTF8ToolStripMenuItem.Name = "UTF8ToolStripMenuItem"
        Me.UTF8ToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.UTF8ToolStripMenuItem.Text = "UTF-8"
        '
        'UTF7ToolStripMenuItem
        '
        Me.UTF7ToolStripMenuItem.Name = "UTF7ToolStripMenuItem"
        Me.UTF7ToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.UTF7ToolStripMenuItem.Text = "UTF-7"
        '
        'UTF32ToolStripMenuItem
        '
        Me.UTF32ToolStripMenuItem.Name = "UTF32ToolStripMenuItem"
        Me.UTF32ToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.UTF32ToolStripMenuItem.Text = "UTF-32"
        '
        'ASCIIToolStripMenuItem
        '
        Me.ASCIIToolStripMenuItem.Name = "ASCIIToolStripMenuItem"
        Me.ASCIIToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ASCIIToolStripMenuItem.Text = "ASCII"
        '
        'UnicodeToolStripMenuItem
        '
        Me.UnicodeToolStripMenuItem.Name = "UnicodeToolStripMenuItem"
        Me.UnicodeToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.UnicodeToolStripMenuItem.Text = "Unicode"
        '
        'BigEndianUnicodeToolStripMenuItem
        '
        Me.BigEndianUnicodeToolStripMenuItem.Name = "BigEndianUnicodeToolStripMenuItem"
        Me.BigEndianUnicodeToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.BigEndianUnicodeToolStripMenuItem.Text = "BigEndianUnicode"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(272, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Text-Files(*.txt)|*.txt|HTML-Files(*.html;*.htm)|*.html;*.htm|All files(*.*)|*"
        Me.OpenFileDialog1.Title = "Open"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Text-Files(*.txt)|*.txt|HTML-Files(*.html;*.htm)|*.html;*.htm|All files(*.*)|*"
        Me.SaveFileDialog1.Title = "Save"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 24)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(794, 410)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'Notepad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 434)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Notepad"
        Me.Text = "Text-Notepad"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents CodingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UTF8ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UTF7ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UTF32ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UnicodeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ASCIIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BigEndianUnicodeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents TempSaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TempOpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TempSaveAsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TempDeleteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TempAllDeleteToolStripMenuItem As ToolStripMenuItem
End Class
