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
        Me.LightMenuStrip1 = New LightMenuStrip.LightMenuStrip
        Me.LMenuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.LMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.BtnBackColor2 = New System.Windows.Forms.Button
        Me.BtnBackColor = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RdBackwardDiagonal = New System.Windows.Forms.RadioButton
        Me.RdForwardDiagonal = New System.Windows.Forms.RadioButton
        Me.RdVertical = New System.Windows.Forms.RadioButton
        Me.RdHorizontal = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkGradientUse = New System.Windows.Forms.CheckBox
        Me.LightMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LightMenuStrip1
        '
        Me.LightMenuStrip1.BackColor = System.Drawing.Color.White
        Me.LightMenuStrip1.BackColor2 = System.Drawing.Color.ForestGreen
        Me.LightMenuStrip1.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LightMenuStrip1.GradientUse = True
        Me.LightMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LMenuFile})
        Me.LightMenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.LightMenuStrip1.Name = "LightMenuStrip1"
        Me.LightMenuStrip1.Size = New System.Drawing.Size(381, 24)
        Me.LightMenuStrip1.TabIndex = 0
        Me.LightMenuStrip1.Text = "LightMenuStrip1"
        '
        'LMenuFile
        '
        Me.LMenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LMenuItem1, Me.LMenuItem2})
        Me.LMenuFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LMenuFile.Name = "LMenuFile"
        Me.LMenuFile.Size = New System.Drawing.Size(56, 20)
        Me.LMenuFile.Text = "Αρχείο"
        '
        'LMenuItem1
        '
        Me.LMenuItem1.Name = "LMenuItem1"
        Me.LMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.LMenuItem1.Text = "MenuItem 1"
        '
        'LMenuItem2
        '
        Me.LMenuItem2.Name = "LMenuItem2"
        Me.LMenuItem2.Size = New System.Drawing.Size(154, 22)
        Me.LMenuItem2.Text = "MenuItem 2"
        '
        'BtnBackColor2
        '
        Me.BtnBackColor2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBackColor2.Location = New System.Drawing.Point(104, 92)
        Me.BtnBackColor2.Name = "BtnBackColor2"
        Me.BtnBackColor2.Size = New System.Drawing.Size(60, 18)
        Me.BtnBackColor2.TabIndex = 9
        Me.BtnBackColor2.UseVisualStyleBackColor = True
        '
        'BtnBackColor
        '
        Me.BtnBackColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBackColor.Location = New System.Drawing.Point(104, 69)
        Me.BtnBackColor.Name = "BtnBackColor"
        Me.BtnBackColor.Size = New System.Drawing.Size(60, 18)
        Me.BtnBackColor.TabIndex = 8
        Me.BtnBackColor.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RdBackwardDiagonal)
        Me.GroupBox1.Controls.Add(Me.RdForwardDiagonal)
        Me.GroupBox1.Controls.Add(Me.RdVertical)
        Me.GroupBox1.Controls.Add(Me.RdHorizontal)
        Me.GroupBox1.Location = New System.Drawing.Point(189, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(177, 100)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GradientDirection :"
        '
        'RdBackwardDiagonal
        '
        Me.RdBackwardDiagonal.AutoSize = True
        Me.RdBackwardDiagonal.Location = New System.Drawing.Point(33, 75)
        Me.RdBackwardDiagonal.Name = "RdBackwardDiagonal"
        Me.RdBackwardDiagonal.Size = New System.Drawing.Size(115, 17)
        Me.RdBackwardDiagonal.TabIndex = 13
        Me.RdBackwardDiagonal.TabStop = True
        Me.RdBackwardDiagonal.Text = "BackwardDiagonal"
        Me.RdBackwardDiagonal.UseVisualStyleBackColor = True
        '
        'RdForwardDiagonal
        '
        Me.RdForwardDiagonal.AutoSize = True
        Me.RdForwardDiagonal.Location = New System.Drawing.Point(33, 55)
        Me.RdForwardDiagonal.Name = "RdForwardDiagonal"
        Me.RdForwardDiagonal.Size = New System.Drawing.Size(105, 17)
        Me.RdForwardDiagonal.TabIndex = 12
        Me.RdForwardDiagonal.TabStop = True
        Me.RdForwardDiagonal.Text = "ForwardDiagonal"
        Me.RdForwardDiagonal.UseVisualStyleBackColor = True
        '
        'RdVertical
        '
        Me.RdVertical.AutoSize = True
        Me.RdVertical.Location = New System.Drawing.Point(33, 36)
        Me.RdVertical.Name = "RdVertical"
        Me.RdVertical.Size = New System.Drawing.Size(60, 17)
        Me.RdVertical.TabIndex = 11
        Me.RdVertical.TabStop = True
        Me.RdVertical.Text = "Vertical"
        Me.RdVertical.UseVisualStyleBackColor = True
        '
        'RdHorizontal
        '
        Me.RdHorizontal.AutoSize = True
        Me.RdHorizontal.Location = New System.Drawing.Point(33, 19)
        Me.RdHorizontal.Name = "RdHorizontal"
        Me.RdHorizontal.Size = New System.Drawing.Size(72, 17)
        Me.RdHorizontal.TabIndex = 10
        Me.RdHorizontal.TabStop = True
        Me.RdHorizontal.Text = "Horizontal"
        Me.RdHorizontal.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "BackColor2 :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "BackColor :"
        '
        'chkGradientUse
        '
        Me.chkGradientUse.AutoSize = True
        Me.chkGradientUse.Location = New System.Drawing.Point(12, 37)
        Me.chkGradientUse.Name = "chkGradientUse"
        Me.chkGradientUse.Size = New System.Drawing.Size(85, 17)
        Me.chkGradientUse.TabIndex = 6
        Me.chkGradientUse.Text = "GradientUse"
        Me.chkGradientUse.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(381, 159)
        Me.Controls.Add(Me.BtnBackColor2)
        Me.Controls.Add(Me.BtnBackColor)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkGradientUse)
        Me.Controls.Add(Me.LightMenuStrip1)
        Me.MainMenuStrip = Me.LightMenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LightMenuStrip 1.0 Test"
        Me.LightMenuStrip1.ResumeLayout(False)
        Me.LightMenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LightMenuStrip1 As LightMenuStrip.LightMenuStrip
    Friend WithEvents LMenuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnBackColor2 As System.Windows.Forms.Button
    Friend WithEvents BtnBackColor As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RdBackwardDiagonal As System.Windows.Forms.RadioButton
    Friend WithEvents RdForwardDiagonal As System.Windows.Forms.RadioButton
    Friend WithEvents RdVertical As System.Windows.Forms.RadioButton
    Friend WithEvents RdHorizontal As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkGradientUse As System.Windows.Forms.CheckBox

End Class
