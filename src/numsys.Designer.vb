<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class numsys
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.suffix1 = New System.Windows.Forms.Label()
        Me.suffix2 = New System.Windows.Forms.Label()
        Me.tolab = New System.Windows.Forms.Label()
        Me.choice2 = New System.Windows.Forms.ComboBox()
        Me.choice1 = New System.Windows.Forms.ComboBox()
        Me.calbutt = New System.Windows.Forms.Button()
        Me.numbox = New System.Windows.Forms.TextBox()
        Me.equal1 = New System.Windows.Forms.TextBox()
        Me.tradebutt = New System.Windows.Forms.PictureBox()
        Me.hinter = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.tradebutt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'suffix1
        '
        Me.suffix1.AutoSize = True
        Me.suffix1.BackColor = System.Drawing.Color.Transparent
        Me.suffix1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suffix1.ForeColor = System.Drawing.Color.Black
        Me.suffix1.Location = New System.Drawing.Point(217, 24)
        Me.suffix1.Name = "suffix1"
        Me.suffix1.Size = New System.Drawing.Size(19, 21)
        Me.suffix1.TabIndex = 15
        Me.suffix1.Text = "0"
        '
        'suffix2
        '
        Me.suffix2.AutoSize = True
        Me.suffix2.BackColor = System.Drawing.Color.Transparent
        Me.suffix2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suffix2.ForeColor = System.Drawing.Color.Black
        Me.suffix2.Location = New System.Drawing.Point(216, 146)
        Me.suffix2.Name = "suffix2"
        Me.suffix2.Size = New System.Drawing.Size(19, 21)
        Me.suffix2.TabIndex = 14
        Me.suffix2.Text = "0"
        '
        'tolab
        '
        Me.tolab.AutoSize = True
        Me.tolab.BackColor = System.Drawing.Color.Transparent
        Me.tolab.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tolab.ForeColor = System.Drawing.Color.Black
        Me.tolab.Location = New System.Drawing.Point(156, 103)
        Me.tolab.Name = "tolab"
        Me.tolab.Size = New System.Drawing.Size(25, 21)
        Me.tolab.TabIndex = 13
        Me.tolab.Text = "To"
        '
        'choice2
        '
        Me.choice2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.choice2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.choice2.FormattingEnabled = True
        Me.choice2.Items.AddRange(New Object() {"Binary", "Octal", "Decimal", "Hexadecimal"})
        Me.choice2.Location = New System.Drawing.Point(20, 139)
        Me.choice2.Name = "choice2"
        Me.choice2.Size = New System.Drawing.Size(190, 28)
        Me.choice2.TabIndex = 12
        '
        'choice1
        '
        Me.choice1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.choice1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.choice1.FormattingEnabled = True
        Me.choice1.Items.AddRange(New Object() {"Binary", "Octal", "Decimal", "Hexadecimal"})
        Me.choice1.Location = New System.Drawing.Point(21, 17)
        Me.choice1.Name = "choice1"
        Me.choice1.Size = New System.Drawing.Size(190, 28)
        Me.choice1.TabIndex = 11
        '
        'calbutt
        '
        Me.calbutt.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calbutt.Location = New System.Drawing.Point(20, 236)
        Me.calbutt.Name = "calbutt"
        Me.calbutt.Size = New System.Drawing.Size(301, 36)
        Me.calbutt.TabIndex = 10
        Me.calbutt.Text = "Convert"
        Me.calbutt.UseVisualStyleBackColor = True
        '
        'numbox
        '
        Me.numbox.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numbox.Location = New System.Drawing.Point(20, 57)
        Me.numbox.Name = "numbox"
        Me.numbox.Size = New System.Drawing.Size(301, 27)
        Me.numbox.TabIndex = 8
        Me.numbox.Text = "0"
        '
        'equal1
        '
        Me.equal1.BackColor = System.Drawing.Color.White
        Me.equal1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.equal1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.equal1.Location = New System.Drawing.Point(20, 181)
        Me.equal1.Name = "equal1"
        Me.equal1.ReadOnly = True
        Me.equal1.Size = New System.Drawing.Size(301, 27)
        Me.equal1.TabIndex = 16
        Me.equal1.Text = "0"
        '
        'tradebutt
        '
        Me.tradebutt.BackColor = System.Drawing.Color.Transparent
        Me.tradebutt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tradebutt.Image = My.Resources.TradeIcon
        Me.tradebutt.Location = New System.Drawing.Point(288, 113)
        Me.tradebutt.Name = "tradebutt"
        Me.tradebutt.Size = New System.Drawing.Size(32, 32)
        Me.tradebutt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tradebutt.TabIndex = 17
        Me.tradebutt.TabStop = False
        Me.hinter.SetToolTip(Me.tradebutt, "Swap Based")
        '
        'numsys
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(340, 285)
        Me.Controls.Add(Me.tradebutt)
        Me.Controls.Add(Me.equal1)
        Me.Controls.Add(Me.suffix1)
        Me.Controls.Add(Me.suffix2)
        Me.Controls.Add(Me.tolab)
        Me.Controls.Add(Me.choice2)
        Me.Controls.Add(Me.choice1)
        Me.Controls.Add(Me.calbutt)
        Me.Controls.Add(Me.numbox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "numsys"
        Me.Text = "numsys"
        CType(Me.tradebutt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents suffix1 As System.Windows.Forms.Label
    Friend WithEvents suffix2 As System.Windows.Forms.Label
    Friend WithEvents tolab As System.Windows.Forms.Label
    Friend WithEvents choice2 As System.Windows.Forms.ComboBox
    Friend WithEvents choice1 As System.Windows.Forms.ComboBox
    Friend WithEvents calbutt As System.Windows.Forms.Button
    Friend WithEvents numbox As System.Windows.Forms.TextBox
    Friend WithEvents equal1 As System.Windows.Forms.TextBox
    Friend WithEvents tradebutt As System.Windows.Forms.PictureBox
    Friend WithEvents hinter As System.Windows.Forms.ToolTip

End Class
