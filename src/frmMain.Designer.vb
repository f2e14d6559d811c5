<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.changeLanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.danskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.engelskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpdaterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.rtfResult = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilesToolStripMenuItem, Me.OpdaterToolStripMenuItem, Me.OmToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FilesToolStripMenuItem
        '
        resources.ApplyResources(Me.FilesToolStripMenuItem, "FilesToolStripMenuItem")
        Me.FilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.changeLanguageToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FilesToolStripMenuItem.Name = "FilesToolStripMenuItem"
        '
        'changeLanguageToolStripMenuItem
        '
        resources.ApplyResources(Me.changeLanguageToolStripMenuItem, "changeLanguageToolStripMenuItem")
        Me.changeLanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.danskToolStripMenuItem, Me.engelskToolStripMenuItem})
        Me.changeLanguageToolStripMenuItem.Name = "changeLanguageToolStripMenuItem"
        '
        'danskToolStripMenuItem
        '
        resources.ApplyResources(Me.danskToolStripMenuItem, "danskToolStripMenuItem")
        Me.danskToolStripMenuItem.Name = "danskToolStripMenuItem"
        '
        'engelskToolStripMenuItem
        '
        resources.ApplyResources(Me.engelskToolStripMenuItem, "engelskToolStripMenuItem")
        Me.engelskToolStripMenuItem.Name = "engelskToolStripMenuItem"
        '
        'ToolStripSeparator1
        '
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ExitToolStripMenuItem
        '
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        '
        'OpdaterToolStripMenuItem
        '
        resources.ApplyResources(Me.OpdaterToolStripMenuItem, "OpdaterToolStripMenuItem")
        Me.OpdaterToolStripMenuItem.AutoToolTip = True
        Me.OpdaterToolStripMenuItem.Name = "OpdaterToolStripMenuItem"
        '
        'OmToolStripMenuItem
        '
        resources.ApplyResources(Me.OmToolStripMenuItem, "OmToolStripMenuItem")
        Me.OmToolStripMenuItem.Name = "OmToolStripMenuItem"
        '
        'rtfResult
        '
        resources.ApplyResources(Me.rtfResult, "rtfResult")
        Me.rtfResult.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.rtfResult.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtfResult.ForeColor = System.Drawing.Color.Navy
        Me.rtfResult.Name = "rtfResult"
        Me.rtfResult.ReadOnly = True
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Controls.Add(Me.rtfResult)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rtfResult As System.Windows.Forms.RichTextBox
    Friend WithEvents OmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpdaterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents changeLanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents engelskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents danskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
