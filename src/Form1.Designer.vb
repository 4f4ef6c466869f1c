<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnGet = New System.Windows.Forms.Button
        Me.txtMain = New System.Windows.Forms.RichTextBox
        Me.saveDialog = New System.Windows.Forms.SaveFileDialog
        Me.btnPath = New System.Windows.Forms.Button
        Me.folderDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.btnGetWeek = New System.Windows.Forms.Button
        Me.btnGetMonth = New System.Windows.Forms.Button
        Me.btnGetToday = New System.Windows.Forms.Button
        Me.btnBreak = New System.Windows.Forms.Button
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 320)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(301, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(301, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'btnGet
        '
        Me.btnGet.Location = New System.Drawing.Point(164, 291)
        Me.btnGet.Name = "btnGet"
        Me.btnGet.Size = New System.Drawing.Size(127, 23)
        Me.btnGet.TabIndex = 2
        Me.btnGet.Text = "Get all sinfest"
        Me.btnGet.UseVisualStyleBackColor = True
        '
        'txtMain
        '
        Me.txtMain.Location = New System.Drawing.Point(12, 27)
        Me.txtMain.Name = "txtMain"
        Me.txtMain.Size = New System.Drawing.Size(279, 168)
        Me.txtMain.TabIndex = 4
        Me.txtMain.Text = ""
        '
        'btnPath
        '
        Me.btnPath.Location = New System.Drawing.Point(12, 201)
        Me.btnPath.Name = "btnPath"
        Me.btnPath.Size = New System.Drawing.Size(75, 23)
        Me.btnPath.TabIndex = 5
        Me.btnPath.Text = "Save to"
        Me.btnPath.UseVisualStyleBackColor = True
        '
        'btnGetWeek
        '
        Me.btnGetWeek.Location = New System.Drawing.Point(164, 233)
        Me.btnGetWeek.Name = "btnGetWeek"
        Me.btnGetWeek.Size = New System.Drawing.Size(127, 23)
        Me.btnGetWeek.TabIndex = 6
        Me.btnGetWeek.Text = "Get 1 week of sinfest"
        Me.btnGetWeek.UseVisualStyleBackColor = True
        '
        'btnGetMonth
        '
        Me.btnGetMonth.Location = New System.Drawing.Point(164, 262)
        Me.btnGetMonth.Name = "btnGetMonth"
        Me.btnGetMonth.Size = New System.Drawing.Size(127, 23)
        Me.btnGetMonth.TabIndex = 7
        Me.btnGetMonth.Text = "Get 1 month of sinfest"
        Me.btnGetMonth.UseVisualStyleBackColor = True
        '
        'btnGetToday
        '
        Me.btnGetToday.Location = New System.Drawing.Point(164, 204)
        Me.btnGetToday.Name = "btnGetToday"
        Me.btnGetToday.Size = New System.Drawing.Size(127, 23)
        Me.btnGetToday.TabIndex = 8
        Me.btnGetToday.Text = "Get Todays sinfest"
        Me.btnGetToday.UseVisualStyleBackColor = True
        '
        'btnBreak
        '
        Me.btnBreak.Location = New System.Drawing.Point(13, 230)
        Me.btnBreak.Name = "btnBreak"
        Me.btnBreak.Size = New System.Drawing.Size(73, 25)
        Me.btnBreak.TabIndex = 9
        Me.btnBreak.Text = "Break"
        Me.btnBreak.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(301, 342)
        Me.Controls.Add(Me.btnBreak)
        Me.Controls.Add(Me.btnGetToday)
        Me.Controls.Add(Me.btnGetMonth)
        Me.Controls.Add(Me.btnGetWeek)
        Me.Controls.Add(Me.btnPath)
        Me.Controls.Add(Me.btnGet)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.txtMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "sinfestGetter"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnGet As System.Windows.Forms.Button
    Friend WithEvents txtMain As System.Windows.Forms.RichTextBox
    Friend WithEvents saveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnPath As System.Windows.Forms.Button
    Friend WithEvents folderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnGetWeek As System.Windows.Forms.Button
    Friend WithEvents btnGetMonth As System.Windows.Forms.Button
    Friend WithEvents btnGetToday As System.Windows.Forms.Button
    Friend WithEvents btnBreak As System.Windows.Forms.Button

End Class
