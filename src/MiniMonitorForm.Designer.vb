<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MiniMonitorForm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata tramite Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MiniMonitorForm))
        Me.Label_Mon_Cycle = New System.Windows.Forms.Label()
        Me.Label_MON_Ciclo = New System.Windows.Forms.Label()
        Me.Label_Mon_Speed = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label_Mon_Dim_File = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label_Mon_Num_File = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label_Mon_Time_Passed = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label_Mon_Next_Start = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label_Mon_DimFileCurr = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label_Timer_Status = New System.Windows.Forms.Label()
        Me.ImageList_LED = New System.Windows.Forms.ImageList(Me.components)
        Me.Label_Timer_Speed = New System.Windows.Forms.Label()
        Me.Label_LED_SNIFF = New System.Windows.Forms.Label()
        Me.Label_LED_Checking = New System.Windows.Forms.Label()
        Me.Label_Timer_Stopwatch = New System.Windows.Forms.Label()
        Me.Label_Timer_Counter = New System.Windows.Forms.Label()
        Me.Label_LED_Log = New System.Windows.Forms.Label()
        Me.Label_LED_Error = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label_Mon_Cycle
        '
        Me.Label_Mon_Cycle.BackColor = System.Drawing.Color.Transparent
        Me.Label_Mon_Cycle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Mon_Cycle.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_Mon_Cycle.Location = New System.Drawing.Point(185, 86)
        Me.Label_Mon_Cycle.Name = "Label_Mon_Cycle"
        Me.Label_Mon_Cycle.Size = New System.Drawing.Size(126, 16)
        Me.Label_Mon_Cycle.TabIndex = 132
        Me.Label_Mon_Cycle.Text = "0"
        Me.Label_Mon_Cycle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_MON_Ciclo
        '
        Me.Label_MON_Ciclo.BackColor = System.Drawing.Color.Transparent
        Me.Label_MON_Ciclo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_MON_Ciclo.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_MON_Ciclo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_MON_Ciclo.Location = New System.Drawing.Point(26, 85)
        Me.Label_MON_Ciclo.Name = "Label_MON_Ciclo"
        Me.Label_MON_Ciclo.Size = New System.Drawing.Size(153, 16)
        Me.Label_MON_Ciclo.TabIndex = 131
        Me.Label_MON_Ciclo.Text = "Ciclo numero:"
        Me.Label_MON_Ciclo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Mon_Speed
        '
        Me.Label_Mon_Speed.BackColor = System.Drawing.Color.Transparent
        Me.Label_Mon_Speed.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Mon_Speed.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_Mon_Speed.Location = New System.Drawing.Point(185, 102)
        Me.Label_Mon_Speed.Name = "Label_Mon_Speed"
        Me.Label_Mon_Speed.Size = New System.Drawing.Size(126, 16)
        Me.Label_Mon_Speed.TabIndex = 130
        Me.Label_Mon_Speed.Text = "0,00 B/s"
        Me.Label_Mon_Speed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(26, 101)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(153, 16)
        Me.Label15.TabIndex = 129
        Me.Label15.Text = "Velocità di elaborazione:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Mon_Dim_File
        '
        Me.Label_Mon_Dim_File.BackColor = System.Drawing.Color.Transparent
        Me.Label_Mon_Dim_File.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Mon_Dim_File.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_Mon_Dim_File.Location = New System.Drawing.Point(185, 70)
        Me.Label_Mon_Dim_File.Name = "Label_Mon_Dim_File"
        Me.Label_Mon_Dim_File.Size = New System.Drawing.Size(126, 16)
        Me.Label_Mon_Dim_File.TabIndex = 128
        Me.Label_Mon_Dim_File.Text = "0"
        Me.Label_Mon_Dim_File.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(26, 69)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(153, 16)
        Me.Label13.TabIndex = 127
        Me.Label13.Text = "Byte elaborati:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Mon_Num_File
        '
        Me.Label_Mon_Num_File.BackColor = System.Drawing.Color.Transparent
        Me.Label_Mon_Num_File.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Mon_Num_File.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_Mon_Num_File.Location = New System.Drawing.Point(185, 54)
        Me.Label_Mon_Num_File.Name = "Label_Mon_Num_File"
        Me.Label_Mon_Num_File.Size = New System.Drawing.Size(126, 16)
        Me.Label_Mon_Num_File.TabIndex = 126
        Me.Label_Mon_Num_File.Text = "0"
        Me.Label_Mon_Num_File.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(26, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(153, 16)
        Me.Label10.TabIndex = 125
        Me.Label10.Text = "File elaborati:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Mon_Time_Passed
        '
        Me.Label_Mon_Time_Passed.BackColor = System.Drawing.Color.Transparent
        Me.Label_Mon_Time_Passed.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Mon_Time_Passed.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_Mon_Time_Passed.Location = New System.Drawing.Point(185, 38)
        Me.Label_Mon_Time_Passed.Name = "Label_Mon_Time_Passed"
        Me.Label_Mon_Time_Passed.Size = New System.Drawing.Size(126, 16)
        Me.Label_Mon_Time_Passed.TabIndex = 124
        Me.Label_Mon_Time_Passed.Text = "00.00"
        Me.Label_Mon_Time_Passed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(26, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(153, 16)
        Me.Label6.TabIndex = 123
        Me.Label6.Text = "Tempo trascorso:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Mon_Next_Start
        '
        Me.Label_Mon_Next_Start.BackColor = System.Drawing.Color.White
        Me.Label_Mon_Next_Start.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Mon_Next_Start.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label_Mon_Next_Start.Location = New System.Drawing.Point(240, -25)
        Me.Label_Mon_Next_Start.Name = "Label_Mon_Next_Start"
        Me.Label_Mon_Next_Start.Size = New System.Drawing.Size(132, 15)
        Me.Label_Mon_Next_Start.TabIndex = 122
        Me.Label_Mon_Next_Start.Text = "00.00"
        Me.Label_Mon_Next_Start.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(216, -44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(156, 16)
        Me.Label4.TabIndex = 121
        Me.Label4.Text = "Prossimo avvio tra:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label12.Location = New System.Drawing.Point(29, 116)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 16)
        Me.Label12.TabIndex = 149
        Me.Label12.Text = "Dim:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Mon_DimFileCurr
        '
        Me.Label_Mon_DimFileCurr.BackColor = System.Drawing.Color.Transparent
        Me.Label_Mon_DimFileCurr.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Mon_DimFileCurr.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_Mon_DimFileCurr.Location = New System.Drawing.Point(185, 117)
        Me.Label_Mon_DimFileCurr.Name = "Label_Mon_DimFileCurr"
        Me.Label_Mon_DimFileCurr.Size = New System.Drawing.Size(126, 16)
        Me.Label_Mon_DimFileCurr.TabIndex = 148
        Me.Label_Mon_DimFileCurr.Text = "0,00 B"
        Me.Label_Mon_DimFileCurr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar2
        '
        Me.ProgressBar2.BackColor = System.Drawing.Color.Navy
        Me.ProgressBar2.Location = New System.Drawing.Point(320, 220)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(124, 10)
        Me.ProgressBar2.TabIndex = 139
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label17.Location = New System.Drawing.Point(23, 217)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(156, 13)
        Me.Label17.TabIndex = 138
        Me.Label17.Text = "Progresso totale:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Navy
        Me.ProgressBar1.Location = New System.Drawing.Point(320, 236)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(124, 10)
        Me.ProgressBar1.TabIndex = 137
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label16.Location = New System.Drawing.Point(23, 233)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(156, 13)
        Me.Label16.TabIndex = 136
        Me.Label16.Text = "Progresso parziale:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Monospac821 BT", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label1.Location = New System.Drawing.Point(12, 292)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(440, 10)
        Me.Label1.TabIndex = 158
        Me.Label1.Text = "file"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Button3.ForeColor = System.Drawing.Color.Linen
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(352, 252)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 37)
        Me.Button3.TabIndex = 161
        Me.Button3.Text = "Esci"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Button2.ForeColor = System.Drawing.Color.Linen
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(188, 252)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 37)
        Me.Button2.TabIndex = 160
        Me.Button2.Text = "Nascondi"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Button1.ForeColor = System.Drawing.Color.Linen
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(14, 252)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 37)
        Me.Button1.TabIndex = 159
        Me.Button1.Text = "MoveBOT"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.PaleGreen
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.ImageIndex = 1
        Me.Label2.Location = New System.Drawing.Point(23, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(421, 19)
        Me.Label2.TabIndex = 162
        Me.Label2.Text = "MOVEBOT©2020 MINI-MONITOR-SYSTEM"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(26, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 16)
        Me.Label5.TabIndex = 163
        Me.Label5.Text = "Prossimo avvio tra:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 125
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label3.Location = New System.Drawing.Point(188, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 16)
        Me.Label3.TabIndex = 164
        Me.Label3.Text = "00.00"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Timer_Status
        '
        Me.Label_Timer_Status.BackColor = System.Drawing.Color.Transparent
        Me.Label_Timer_Status.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Label_Timer_Status.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Timer_Status.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Timer_Status.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_Timer_Status.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Timer_Status.ImageIndex = 1
        Me.Label_Timer_Status.ImageList = Me.ImageList_LED
        Me.Label_Timer_Status.Location = New System.Drawing.Point(317, 19)
        Me.Label_Timer_Status.Name = "Label_Timer_Status"
        Me.Label_Timer_Status.Size = New System.Drawing.Size(127, 18)
        Me.Label_Timer_Status.TabIndex = 150
        Me.Label_Timer_Status.Text = "Status"
        Me.Label_Timer_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageList_LED
        '
        Me.ImageList_LED.ImageStream = CType(resources.GetObject("ImageList_LED.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_LED.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_LED.Images.SetKeyName(0, "rosso.png")
        Me.ImageList_LED.Images.SetKeyName(1, "verde.png")
        Me.ImageList_LED.Images.SetKeyName(2, "blu.png")
        Me.ImageList_LED.Images.SetKeyName(3, "giallo.png")
        Me.ImageList_LED.Images.SetKeyName(4, "salmone.png")
        Me.ImageList_LED.Images.SetKeyName(5, "arancio.png")
        Me.ImageList_LED.Images.SetKeyName(6, "rosa.png")
        Me.ImageList_LED.Images.SetKeyName(7, "nero.png")
        Me.ImageList_LED.Images.SetKeyName(8, "grigio.png")
        Me.ImageList_LED.Images.SetKeyName(9, "bianco.png")
        '
        'Label_Timer_Speed
        '
        Me.Label_Timer_Speed.BackColor = System.Drawing.Color.Transparent
        Me.Label_Timer_Speed.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Label_Timer_Speed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Timer_Speed.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Timer_Speed.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_Timer_Speed.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Timer_Speed.ImageIndex = 8
        Me.Label_Timer_Speed.ImageList = Me.ImageList_LED
        Me.Label_Timer_Speed.Location = New System.Drawing.Point(317, 37)
        Me.Label_Timer_Speed.Name = "Label_Timer_Speed"
        Me.Label_Timer_Speed.Size = New System.Drawing.Size(127, 18)
        Me.Label_Timer_Speed.TabIndex = 151
        Me.Label_Timer_Speed.Text = "Speed"
        Me.Label_Timer_Speed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_LED_SNIFF
        '
        Me.Label_LED_SNIFF.BackColor = System.Drawing.Color.Transparent
        Me.Label_LED_SNIFF.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Label_LED_SNIFF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_LED_SNIFF.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_LED_SNIFF.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_LED_SNIFF.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_LED_SNIFF.ImageIndex = 8
        Me.Label_LED_SNIFF.ImageList = Me.ImageList_LED
        Me.Label_LED_SNIFF.Location = New System.Drawing.Point(317, 55)
        Me.Label_LED_SNIFF.Name = "Label_LED_SNIFF"
        Me.Label_LED_SNIFF.Size = New System.Drawing.Size(127, 18)
        Me.Label_LED_SNIFF.TabIndex = 155
        Me.Label_LED_SNIFF.Text = "Sniffer"
        Me.Label_LED_SNIFF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_LED_Checking
        '
        Me.Label_LED_Checking.BackColor = System.Drawing.Color.Transparent
        Me.Label_LED_Checking.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Label_LED_Checking.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_LED_Checking.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_LED_Checking.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_LED_Checking.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_LED_Checking.ImageIndex = 8
        Me.Label_LED_Checking.ImageList = Me.ImageList_LED
        Me.Label_LED_Checking.Location = New System.Drawing.Point(317, 73)
        Me.Label_LED_Checking.Name = "Label_LED_Checking"
        Me.Label_LED_Checking.Size = New System.Drawing.Size(127, 18)
        Me.Label_LED_Checking.TabIndex = 157
        Me.Label_LED_Checking.Text = "Checking"
        Me.Label_LED_Checking.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Timer_Stopwatch
        '
        Me.Label_Timer_Stopwatch.BackColor = System.Drawing.Color.Transparent
        Me.Label_Timer_Stopwatch.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Label_Timer_Stopwatch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Timer_Stopwatch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Timer_Stopwatch.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_Timer_Stopwatch.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Timer_Stopwatch.ImageIndex = 8
        Me.Label_Timer_Stopwatch.ImageList = Me.ImageList_LED
        Me.Label_Timer_Stopwatch.Location = New System.Drawing.Point(317, 91)
        Me.Label_Timer_Stopwatch.Name = "Label_Timer_Stopwatch"
        Me.Label_Timer_Stopwatch.Size = New System.Drawing.Size(127, 18)
        Me.Label_Timer_Stopwatch.TabIndex = 152
        Me.Label_Timer_Stopwatch.Text = "Stopwatch"
        Me.Label_Timer_Stopwatch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Timer_Counter
        '
        Me.Label_Timer_Counter.BackColor = System.Drawing.Color.Transparent
        Me.Label_Timer_Counter.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Label_Timer_Counter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Timer_Counter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Timer_Counter.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_Timer_Counter.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Timer_Counter.ImageIndex = 8
        Me.Label_Timer_Counter.ImageList = Me.ImageList_LED
        Me.Label_Timer_Counter.Location = New System.Drawing.Point(317, 109)
        Me.Label_Timer_Counter.Name = "Label_Timer_Counter"
        Me.Label_Timer_Counter.Size = New System.Drawing.Size(127, 18)
        Me.Label_Timer_Counter.TabIndex = 153
        Me.Label_Timer_Counter.Text = "Counter"
        Me.Label_Timer_Counter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_LED_Log
        '
        Me.Label_LED_Log.BackColor = System.Drawing.Color.Transparent
        Me.Label_LED_Log.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Label_LED_Log.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_LED_Log.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_LED_Log.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_LED_Log.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_LED_Log.ImageIndex = 1
        Me.Label_LED_Log.ImageList = Me.ImageList_LED
        Me.Label_LED_Log.Location = New System.Drawing.Point(317, 127)
        Me.Label_LED_Log.Name = "Label_LED_Log"
        Me.Label_LED_Log.Size = New System.Drawing.Size(127, 18)
        Me.Label_LED_Log.TabIndex = 156
        Me.Label_LED_Log.Text = "LOG file"
        Me.Label_LED_Log.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_LED_Error
        '
        Me.Label_LED_Error.BackColor = System.Drawing.Color.Transparent
        Me.Label_LED_Error.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Label_LED_Error.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_LED_Error.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_LED_Error.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label_LED_Error.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_LED_Error.ImageIndex = 1
        Me.Label_LED_Error.ImageList = Me.ImageList_LED
        Me.Label_LED_Error.Location = New System.Drawing.Point(317, 145)
        Me.Label_LED_Error.Name = "Label_LED_Error"
        Me.Label_LED_Error.Size = New System.Drawing.Size(127, 18)
        Me.Label_LED_Error.TabIndex = 154
        Me.Label_LED_Error.Text = "Error"
        Me.Label_LED_Error.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label7.Location = New System.Drawing.Point(185, 217)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 16)
        Me.Label7.TabIndex = 165
        Me.Label7.Text = "0.00%"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label8.Location = New System.Drawing.Point(185, 233)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(126, 16)
        Me.Label8.TabIndex = 166
        Me.Label8.Text = "0.00%"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.ImageIndex = 1
        Me.Label9.ImageList = Me.ImageList_LED
        Me.Label9.Location = New System.Drawing.Point(278, 163)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(166, 18)
        Me.Label9.TabIndex = 167
        Me.Label9.Text = "Overwrite"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.ImageIndex = 1
        Me.Label11.ImageList = Me.ImageList_LED
        Me.Label11.Location = New System.Drawing.Point(275, 181)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(169, 18)
        Me.Label11.TabIndex = 168
        Me.Label11.Text = "Istannaeo"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(23, 165)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(153, 16)
        Me.Label14.TabIndex = 169
        Me.Label14.Text = "Comando:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label18.Location = New System.Drawing.Point(182, 166)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(126, 16)
        Me.Label18.TabIndex = 170
        Me.Label18.Text = "copia"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(41, 145)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 13)
        Me.Label19.TabIndex = 171
        Me.Label19.Text = "DEMO VERSION"
        '
        'MiniMonitorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.RoyalBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(466, 306)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label_LED_Checking)
        Me.Controls.Add(Me.Label_LED_Log)
        Me.Controls.Add(Me.Label_LED_SNIFF)
        Me.Controls.Add(Me.Label_LED_Error)
        Me.Controls.Add(Me.Label_Timer_Status)
        Me.Controls.Add(Me.Label_Timer_Speed)
        Me.Controls.Add(Me.Label_Timer_Stopwatch)
        Me.Controls.Add(Me.Label_Timer_Counter)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label_Mon_DimFileCurr)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label_Mon_Cycle)
        Me.Controls.Add(Me.Label_MON_Ciclo)
        Me.Controls.Add(Me.Label_Mon_Speed)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label_Mon_Dim_File)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label_Mon_Num_File)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label_Mon_Time_Passed)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label_Mon_Next_Start)
        Me.Controls.Add(Me.Label4)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MiniMonitorForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "MOVEBOT©2020 MINI-MONITOR-SYSTEM"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label_Mon_Cycle As Label
    Friend WithEvents Label_MON_Ciclo As Label
    Friend WithEvents Label_Mon_Speed As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label_Mon_Dim_File As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label_Mon_Num_File As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label_Mon_Time_Passed As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label_Mon_Next_Start As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label_Mon_DimFileCurr As Label
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents Label17 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label16 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label3 As Label
    Friend WithEvents Label_Timer_Status As Label
    Friend WithEvents Label_Timer_Speed As Label
    Friend WithEvents Label_LED_SNIFF As Label
    Friend WithEvents Label_LED_Checking As Label
    Friend WithEvents Label_Timer_Stopwatch As Label
    Friend WithEvents Label_Timer_Counter As Label
    Friend WithEvents Label_LED_Log As Label
    Friend WithEvents Label_LED_Error As Label
    Friend WithEvents ImageList_LED As ImageList
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
End Class
