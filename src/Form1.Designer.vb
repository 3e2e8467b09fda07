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
        Me.pages = New System.Windows.Forms.TabControl()
        Me.numpage = New System.Windows.Forms.TabPage()
        Me.solpage = New System.Windows.Forms.TabPage()
        Me.creditpage = New System.Windows.Forms.TabPage()
        Me.version = New System.Windows.Forms.Label()
        Me.pages.SuspendLayout()
        Me.SuspendLayout()
        '
        'pages
        '
        Me.pages.Controls.Add(Me.numpage)
        Me.pages.Controls.Add(Me.solpage)
        Me.pages.Controls.Add(Me.creditpage)
        Me.pages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pages.Location = New System.Drawing.Point(0, 0)
        Me.pages.Name = "pages"
        Me.pages.SelectedIndex = 0
        Me.pages.Size = New System.Drawing.Size(348, 311)
        Me.pages.TabIndex = 0
        '
        'numpage
        '
        Me.numpage.Location = New System.Drawing.Point(4, 22)
        Me.numpage.Name = "numpage"
        Me.numpage.Size = New System.Drawing.Size(340, 285)
        Me.numpage.TabIndex = 0
        Me.numpage.Text = "Converter"
        '
        'solpage
        '
        Me.solpage.Location = New System.Drawing.Point(4, 22)
        Me.solpage.Name = "solpage"
        Me.solpage.Size = New System.Drawing.Size(340, 285)
        Me.solpage.TabIndex = 1
        Me.solpage.Text = "Solution"
        '
        'creditpage
        '
        Me.creditpage.Location = New System.Drawing.Point(4, 22)
        Me.creditpage.Name = "creditpage"
        Me.creditpage.Size = New System.Drawing.Size(340, 285)
        Me.creditpage.TabIndex = 2
        Me.creditpage.Text = "Settings"
        '
        'version
        '
        Me.version.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.version.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.version.Location = New System.Drawing.Point(0, 311)
        Me.version.Name = "version"
        Me.version.Size = New System.Drawing.Size(348, 22)
        Me.version.TabIndex = 1
        Me.version.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(348, 333)
        Me.Controls.Add(Me.pages)
        Me.Controls.Add(Me.version)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "LandaTor"
        Me.pages.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pages As System.Windows.Forms.TabControl
    Friend WithEvents numpage As System.Windows.Forms.TabPage
    Friend WithEvents solpage As System.Windows.Forms.TabPage
    Friend WithEvents creditpage As System.Windows.Forms.TabPage
    Friend WithEvents version As System.Windows.Forms.Label

End Class
