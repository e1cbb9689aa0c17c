<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UnlockForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UnlockForm))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelMvbTLED1 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LabelMvbTLED11 = New System.Windows.Forms.Label()
        Me.LabelMvbTLED10 = New System.Windows.Forms.Label()
        Me.LabelMvbTLED9 = New System.Windows.Forms.Label()
        Me.LabelMvbTLED8 = New System.Windows.Forms.Label()
        Me.LabelMvbTLED7 = New System.Windows.Forms.Label()
        Me.LabelMvbTLED6 = New System.Windows.Forms.Label()
        Me.LabelMvbTLED5 = New System.Windows.Forms.Label()
        Me.LabelMvbTLED4 = New System.Windows.Forms.Label()
        Me.LabelMvbTLED3 = New System.Windows.Forms.Label()
        Me.LabelMvbTLED2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.TextBox1.Location = New System.Drawing.Point(131, 60)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(394, 18)
        Me.TextBox1.TabIndex = 3
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.TextBox2.Location = New System.Drawing.Point(131, 90)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(394, 18)
        Me.TextBox2.TabIndex = 4
        Me.TextBox2.Text = "DEMO VERSION"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.TextBox3.Location = New System.Drawing.Point(131, 116)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(394, 18)
        Me.TextBox3.TabIndex = 5
        Me.TextBox3.Text = "DEMO VERSION"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 28)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Your UIC"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 18)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Your Email"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 28)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Your Activation Code"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelMvbTLED1
        '
        Me.LabelMvbTLED1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelMvbTLED1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMvbTLED1.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.LabelMvbTLED1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMvbTLED1.ImageList = Me.ImageList1
        Me.LabelMvbTLED1.Location = New System.Drawing.Point(3, 3)
        Me.LabelMvbTLED1.Name = "LabelMvbTLED1"
        Me.LabelMvbTLED1.Size = New System.Drawing.Size(117, 17)
        Me.LabelMvbTLED1.TabIndex = 45
        Me.LabelMvbTLED1.Text = "MVBT2020-01"
        Me.LabelMvbTLED1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "151.png")
        Me.ImageList1.Images.SetKeyName(1, "152.png")
        Me.ImageList1.Images.SetKeyName(2, "153.png")
        Me.ImageList1.Images.SetKeyName(3, "154.png")
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.LabelMvbTLED11)
        Me.Panel1.Controls.Add(Me.LabelMvbTLED10)
        Me.Panel1.Controls.Add(Me.LabelMvbTLED9)
        Me.Panel1.Controls.Add(Me.LabelMvbTLED8)
        Me.Panel1.Controls.Add(Me.LabelMvbTLED7)
        Me.Panel1.Controls.Add(Me.LabelMvbTLED6)
        Me.Panel1.Controls.Add(Me.LabelMvbTLED5)
        Me.Panel1.Controls.Add(Me.LabelMvbTLED4)
        Me.Panel1.Controls.Add(Me.LabelMvbTLED3)
        Me.Panel1.Controls.Add(Me.LabelMvbTLED2)
        Me.Panel1.Controls.Add(Me.LabelMvbTLED1)
        Me.Panel1.Location = New System.Drawing.Point(131, 144)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(250, 144)
        Me.Panel1.TabIndex = 46
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(164, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 32)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "-"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Lucida Console", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(126, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 14)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "00000000000"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label4.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(126, 85)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 63
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(126, 85)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 56
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(126, 85)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 62
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'LabelMvbTLED11
        '
        Me.LabelMvbTLED11.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelMvbTLED11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMvbTLED11.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.LabelMvbTLED11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMvbTLED11.ImageList = Me.ImageList1
        Me.LabelMvbTLED11.Location = New System.Drawing.Point(3, 119)
        Me.LabelMvbTLED11.Name = "LabelMvbTLED11"
        Me.LabelMvbTLED11.Size = New System.Drawing.Size(117, 17)
        Me.LabelMvbTLED11.TabIndex = 55
        Me.LabelMvbTLED11.Text = "MVBT2020-11"
        Me.LabelMvbTLED11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMvbTLED10
        '
        Me.LabelMvbTLED10.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelMvbTLED10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMvbTLED10.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.LabelMvbTLED10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMvbTLED10.ImageList = Me.ImageList1
        Me.LabelMvbTLED10.Location = New System.Drawing.Point(3, 102)
        Me.LabelMvbTLED10.Name = "LabelMvbTLED10"
        Me.LabelMvbTLED10.Size = New System.Drawing.Size(117, 17)
        Me.LabelMvbTLED10.TabIndex = 54
        Me.LabelMvbTLED10.Text = "MVBT2020-10"
        Me.LabelMvbTLED10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMvbTLED9
        '
        Me.LabelMvbTLED9.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelMvbTLED9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMvbTLED9.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.LabelMvbTLED9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMvbTLED9.ImageList = Me.ImageList1
        Me.LabelMvbTLED9.Location = New System.Drawing.Point(3, 85)
        Me.LabelMvbTLED9.Name = "LabelMvbTLED9"
        Me.LabelMvbTLED9.Size = New System.Drawing.Size(117, 17)
        Me.LabelMvbTLED9.TabIndex = 53
        Me.LabelMvbTLED9.Text = "MVBT2020-09"
        Me.LabelMvbTLED9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMvbTLED8
        '
        Me.LabelMvbTLED8.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelMvbTLED8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMvbTLED8.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.LabelMvbTLED8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMvbTLED8.ImageList = Me.ImageList1
        Me.LabelMvbTLED8.Location = New System.Drawing.Point(126, 54)
        Me.LabelMvbTLED8.Name = "LabelMvbTLED8"
        Me.LabelMvbTLED8.Size = New System.Drawing.Size(117, 17)
        Me.LabelMvbTLED8.TabIndex = 52
        Me.LabelMvbTLED8.Text = "MVBT2020-08"
        Me.LabelMvbTLED8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMvbTLED7
        '
        Me.LabelMvbTLED7.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelMvbTLED7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMvbTLED7.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.LabelMvbTLED7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMvbTLED7.ImageList = Me.ImageList1
        Me.LabelMvbTLED7.Location = New System.Drawing.Point(126, 37)
        Me.LabelMvbTLED7.Name = "LabelMvbTLED7"
        Me.LabelMvbTLED7.Size = New System.Drawing.Size(117, 17)
        Me.LabelMvbTLED7.TabIndex = 51
        Me.LabelMvbTLED7.Text = "MVBT2020-07"
        Me.LabelMvbTLED7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMvbTLED6
        '
        Me.LabelMvbTLED6.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelMvbTLED6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMvbTLED6.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.LabelMvbTLED6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMvbTLED6.ImageList = Me.ImageList1
        Me.LabelMvbTLED6.Location = New System.Drawing.Point(126, 20)
        Me.LabelMvbTLED6.Name = "LabelMvbTLED6"
        Me.LabelMvbTLED6.Size = New System.Drawing.Size(117, 17)
        Me.LabelMvbTLED6.TabIndex = 50
        Me.LabelMvbTLED6.Text = "MVBT2020-06"
        Me.LabelMvbTLED6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMvbTLED5
        '
        Me.LabelMvbTLED5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelMvbTLED5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMvbTLED5.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.LabelMvbTLED5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMvbTLED5.ImageList = Me.ImageList1
        Me.LabelMvbTLED5.Location = New System.Drawing.Point(126, 3)
        Me.LabelMvbTLED5.Name = "LabelMvbTLED5"
        Me.LabelMvbTLED5.Size = New System.Drawing.Size(117, 17)
        Me.LabelMvbTLED5.TabIndex = 49
        Me.LabelMvbTLED5.Text = "MVBT2020-05"
        Me.LabelMvbTLED5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMvbTLED4
        '
        Me.LabelMvbTLED4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelMvbTLED4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMvbTLED4.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.LabelMvbTLED4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMvbTLED4.ImageList = Me.ImageList1
        Me.LabelMvbTLED4.Location = New System.Drawing.Point(3, 54)
        Me.LabelMvbTLED4.Name = "LabelMvbTLED4"
        Me.LabelMvbTLED4.Size = New System.Drawing.Size(117, 17)
        Me.LabelMvbTLED4.TabIndex = 48
        Me.LabelMvbTLED4.Text = "MVBT2020-04"
        Me.LabelMvbTLED4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMvbTLED3
        '
        Me.LabelMvbTLED3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelMvbTLED3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMvbTLED3.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.LabelMvbTLED3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMvbTLED3.ImageList = Me.ImageList1
        Me.LabelMvbTLED3.Location = New System.Drawing.Point(3, 37)
        Me.LabelMvbTLED3.Name = "LabelMvbTLED3"
        Me.LabelMvbTLED3.Size = New System.Drawing.Size(117, 17)
        Me.LabelMvbTLED3.TabIndex = 47
        Me.LabelMvbTLED3.Text = "MVBT2020-03"
        Me.LabelMvbTLED3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMvbTLED2
        '
        Me.LabelMvbTLED2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelMvbTLED2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMvbTLED2.Font = New System.Drawing.Font("Lucida Console", 8.0!)
        Me.LabelMvbTLED2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMvbTLED2.ImageList = Me.ImageList1
        Me.LabelMvbTLED2.Location = New System.Drawing.Point(3, 20)
        Me.LabelMvbTLED2.Name = "LabelMvbTLED2"
        Me.LabelMvbTLED2.Size = New System.Drawing.Size(117, 17)
        Me.LabelMvbTLED2.TabIndex = 46
        Me.LabelMvbTLED2.Text = "MVBT2020-02"
        Me.LabelMvbTLED2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(401, 144)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(124, 73)
        Me.Button1.TabIndex = 47
        Me.Button1.Text = "Convalida"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(128, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(397, 32)
        Me.Label16.TabIndex = 60
        Me.Label16.Text = "Copia e incolla un Codice di Sblocco che hai ricevuto per questo computer."
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.Location = New System.Drawing.Point(401, 254)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(124, 34)
        Me.Button2.TabIndex = 61
        Me.Button2.Text = "Esci"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 201)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 62)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "Label6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label6.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(49, 166)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 65
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(49, 12)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 66
        Me.PictureBox4.TabStop = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Lucida Console", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(15, 261)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 20)
        Me.Label7.TabIndex = 67
        Me.Label7.Text = "-0-"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(422, 291)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 68
        Me.Label8.Text = "DEMO VERSION"
        '
        'UnlockForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 312)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UnlockForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activator"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents LabelMvbTLED1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents LabelMvbTLED4 As Label
    Friend WithEvents LabelMvbTLED3 As Label
    Friend WithEvents LabelMvbTLED2 As Label
    Friend WithEvents LabelMvbTLED11 As Label
    Friend WithEvents LabelMvbTLED10 As Label
    Friend WithEvents LabelMvbTLED9 As Label
    Friend WithEvents LabelMvbTLED8 As Label
    Friend WithEvents LabelMvbTLED7 As Label
    Friend WithEvents LabelMvbTLED6 As Label
    Friend WithEvents LabelMvbTLED5 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents Label4 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
End Class
