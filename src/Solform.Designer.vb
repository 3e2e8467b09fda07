<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Solform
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
        Me.choice1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.choice2 = New System.Windows.Forms.ComboBox()
        Me.numbox = New System.Windows.Forms.TextBox()
        Me.solbox = New System.Windows.Forms.ListBox()
        Me.menu_con = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.copsol_con = New System.Windows.Forms.ToolStripMenuItem()
        Me.copcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.calbutt = New System.Windows.Forms.Button()
        Me.suffix1 = New System.Windows.Forms.Label()
        Me.menu_con.SuspendLayout()
        Me.SuspendLayout()
        '
        'choice1
        '
        Me.choice1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.choice1.DropDownWidth = 120
        Me.choice1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.choice1.FormattingEnabled = True
        Me.choice1.Items.AddRange(New Object() {"Binary (2)", "Octal (8)", "Decimal (10)", "Hexadecimal (16)"})
        Me.choice1.Location = New System.Drawing.Point(20, 54)
        Me.choice1.Name = "choice1"
        Me.choice1.Size = New System.Drawing.Size(128, 25)
        Me.choice1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(159, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "To"
        '
        'choice2
        '
        Me.choice2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.choice2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.choice2.FormattingEnabled = True
        Me.choice2.Items.AddRange(New Object() {"Binary (2)", "Octal (8)", "Decimal (10)", "Hexadecimal (16)"})
        Me.choice2.Location = New System.Drawing.Point(193, 54)
        Me.choice2.Name = "choice2"
        Me.choice2.Size = New System.Drawing.Size(128, 25)
        Me.choice2.TabIndex = 2
        '
        'numbox
        '
        Me.numbox.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numbox.ForeColor = System.Drawing.Color.ForestGreen
        Me.numbox.Location = New System.Drawing.Point(20, 13)
        Me.numbox.Name = "numbox"
        Me.numbox.Size = New System.Drawing.Size(154, 25)
        Me.numbox.TabIndex = 3
        Me.numbox.Text = "0"
        '
        'solbox
        '
        Me.solbox.ContextMenuStrip = Me.menu_con
        Me.solbox.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solbox.FormattingEnabled = True
        Me.solbox.HorizontalScrollbar = True
        Me.solbox.ItemHeight = 17
        Me.solbox.Location = New System.Drawing.Point(20, 90)
        Me.solbox.Name = "solbox"
        Me.solbox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.solbox.Size = New System.Drawing.Size(301, 191)
        Me.solbox.TabIndex = 5
        '
        'menu_con
        '
        Me.menu_con.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.copsol_con, Me.copcon})
        Me.menu_con.Name = "menu_con"
        Me.menu_con.Size = New System.Drawing.Size(173, 48)
        '
        'copsol_con
        '
        Me.copsol_con.BackgroundImage = Global.LandaTor.My.Resources.Resources.bar_small
        Me.copsol_con.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.copsol_con.Name = "copsol_con"
        Me.copsol_con.Size = New System.Drawing.Size(172, 22)
        Me.copsol_con.Text = "Copy The Solution"
        '
        'copcon
        '
        Me.copcon.BackgroundImage = Global.LandaTor.My.Resources.Resources.bar_small
        Me.copcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.copcon.Name = "copcon"
        Me.copcon.Size = New System.Drawing.Size(172, 22)
        Me.copcon.Text = "Copy The Answer"
        '
        'calbutt
        '
        Me.calbutt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calbutt.Location = New System.Drawing.Point(208, 9)
        Me.calbutt.Name = "calbutt"
        Me.calbutt.Size = New System.Drawing.Size(113, 32)
        Me.calbutt.TabIndex = 7
        Me.calbutt.Text = "Calculate"
        Me.calbutt.UseVisualStyleBackColor = True
        '
        'suffix1
        '
        Me.suffix1.AutoSize = True
        Me.suffix1.BackColor = System.Drawing.Color.Transparent
        Me.suffix1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suffix1.Location = New System.Drawing.Point(180, 19)
        Me.suffix1.Name = "suffix1"
        Me.suffix1.Size = New System.Drawing.Size(22, 17)
        Me.suffix1.TabIndex = 8
        Me.suffix1.Text = "10"
        '
        'Solform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(340, 285)
        Me.Controls.Add(Me.suffix1)
        Me.Controls.Add(Me.calbutt)
        Me.Controls.Add(Me.solbox)
        Me.Controls.Add(Me.numbox)
        Me.Controls.Add(Me.choice2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.choice1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Solform"
        Me.Text = "Solform"
        Me.menu_con.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents choice1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents choice2 As System.Windows.Forms.ComboBox
    Friend WithEvents numbox As System.Windows.Forms.TextBox
    Friend WithEvents solbox As System.Windows.Forms.ListBox
    Friend WithEvents calbutt As System.Windows.Forms.Button
    Friend WithEvents suffix1 As System.Windows.Forms.Label
    Friend WithEvents menu_con As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents copcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents copsol_con As System.Windows.Forms.ToolStripMenuItem
End Class
