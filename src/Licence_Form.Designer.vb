<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Licence_Form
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
        Me.GroupBox_Licence = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.GO_Button = New System.Windows.Forms.ToolStripButton()
        Me.Ex_Button = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox_Licence.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_Licence
        '
        Me.GroupBox_Licence.Controls.Add(Me.TextBox2)
        Me.GroupBox_Licence.Controls.Add(Me.CheckBox1)
        Me.GroupBox_Licence.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_Licence.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox_Licence.Name = "GroupBox_Licence"
        Me.GroupBox_Licence.Padding = New System.Windows.Forms.Padding(8)
        Me.GroupBox_Licence.Size = New System.Drawing.Size(584, 386)
        Me.GroupBox_Licence.TabIndex = 0
        Me.GroupBox_Licence.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.Location = New System.Drawing.Point(8, 21)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(568, 327)
        Me.TextBox2.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CheckBox1.Location = New System.Drawing.Point(8, 348)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(568, 30)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GO_Button, Me.Ex_Button})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 386)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(584, 25)
        Me.ToolStrip1.TabIndex = 1
        '
        'GO_Button
        '
        Me.GO_Button.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GO_Button.Name = "GO_Button"
        Me.GO_Button.Size = New System.Drawing.Size(80, 22)
        '
        'Ex_Button
        '
        Me.Ex_Button.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Ex_Button.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Ex_Button.Name = "Ex_Button"
        Me.Ex_Button.Size = New System.Drawing.Size(60, 22)
        '
        'Licence_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 411)
        Me.Controls.Add(Me.GroupBox_Licence)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Licence_Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User license"
        Me.GroupBox_Licence.ResumeLayout(False)
        Me.GroupBox_Licence.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox_Licence As GroupBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents GO_Button As ToolStripButton
    Friend WithEvents Ex_Button As ToolStripButton
End Class
