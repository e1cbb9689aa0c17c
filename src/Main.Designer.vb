Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AzioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolTip_ALL = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ListBox_Folders = New System.Windows.Forms.ListBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Cartella_Dest_Label = New System.Windows.Forms.Label()
        Me.GroupBox_FOLDERS = New System.Windows.Forms.GroupBox()
        Me.Monitor_Status_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox_LOG = New System.Windows.Forms.GroupBox()
        Me.RegistroListBox = New System.Windows.Forms.ListBox()
        Me.ToolStripLabel_JOB = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_SaveJobCust = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_SAVEj = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_OpenJobCust = New System.Windows.Forms.ToolStripButton()
        Me.Label_DOWN_Orologio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DownBar_TR = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label_DOWN_RAM = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Dest_Disk_Label = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Disk_Space_Free_Label = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DownBar_Status_ico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FileN_Laberl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox_COMMAND = New System.Windows.Forms.GroupBox()
        Me.RadioButton_ESEGUI = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label_EXE = New System.Windows.Forms.Label()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_LOAD = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_TRY = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_SHOW = New System.Windows.Forms.ToolStripButton()
        Me.RadioButton_COPIA = New System.Windows.Forms.RadioButton()
        Me.RadioButton_CESTINA = New System.Windows.Forms.RadioButton()
        Me.RadioButton_ELIMINA = New System.Windows.Forms.RadioButton()
        Me.RadioButton_TAGLIA = New System.Windows.Forms.RadioButton()
        Me.GroupBox_SNIFF = New System.Windows.Forms.GroupBox()
        Me.GroupBox_DIM_FILT = New System.Windows.Forms.GroupBox()
        Me.CheckBox_SNIFFER = New System.Windows.Forms.CheckBox()
        Me.ComboBox_SUP = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown_SUP = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton_TRA = New System.Windows.Forms.RadioButton()
        Me.RadioButton_INF = New System.Windows.Forms.RadioButton()
        Me.RadioButton_SUP = New System.Windows.Forms.RadioButton()
        Me.RadioButton_ALL_dim = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox_INF = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown_INF = New System.Windows.Forms.NumericUpDown()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStripButton_RESETj = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox_TIME = New System.Windows.Forms.GroupBox()
        Me.RadioButton_DMODE = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GG_RadioButton = New System.Windows.Forms.RadioButton()
        Me.HH_RadioButton = New System.Windows.Forms.RadioButton()
        Me.MM_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NumericUpDown_TEMPO = New System.Windows.Forms.NumericUpDown()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.DateTimePicker_DATA = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_ORARIO = New System.Windows.Forms.DateTimePicker()
        Me.All_Days_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Data_RadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox_DASH = New System.Windows.Forms.GroupBox()
        Me.Button_CHECK = New System.Windows.Forms.Button()
        Me.Button_PAUSA = New System.Windows.Forms.Button()
        Me.Button_STOP = New System.Windows.Forms.Button()
        Me.Button_START = New System.Windows.Forms.Button()
        Me.RadioButton_TMODE = New System.Windows.Forms.RadioButton()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.ToolStripButton_LOADj = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_ADD = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_REMOVE = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_OPEN = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_RemALL = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox_Status_MONITOR = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label16 = New System.Windows.Forms.Label()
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
        Me.Label_Mon_Cycle = New System.Windows.Forms.Label()
        Me.Label_MON_Ciclo = New System.Windows.Forms.Label()
        Me.Timer_LED_Error = New System.Windows.Forms.Timer(Me.components)
        Me.AggiornamentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PutiInTraybarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpzioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinguaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvviaConWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvviaInTrayBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalianoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrançaisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeutschToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspañolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortuguêsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.РусскийToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AltaVisibilitàToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerMoveBOTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfomazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckBox_OVERWRITE = New System.Windows.Forms.CheckBox()
        Me.AcquistaPotenziamentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InserisciCodiciDiSbloccoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MoveBOTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniGuidaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaginaWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FacebookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoKILL_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonVisualizza = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonElimina = New System.Windows.Forms.ToolStripButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.SitiWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MeldalinBlogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IngWelrerelPrivilorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FreeIconToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckUpdateShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckBox_VERBOSE = New System.Windows.Forms.CheckBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolStripButton_RESET = New System.Windows.Forms.ToolStripButton()
        Me.ApplicaESalvaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label_SNIFFER_D_old = New System.Windows.Forms.Label()
        Me.Label_SNIFFER_N_old = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label_SNIFFER_D_now = New System.Windows.Forms.Label()
        Me.Label_SNIFFER_N_now = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer_ContoAllaRovescia = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Cronometro = New System.Windows.Forms.Timer(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ProgressBar_MagicBuffer = New System.Windows.Forms.ProgressBar()
        Me.Label_MAGICBUFFER_val = New System.Windows.Forms.Label()
        Me.Timer_SpeedCalc = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox_CHECKUP = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label_Mon_Average_Speed = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label_Timer_Counter = New System.Windows.Forms.Label()
        Me.ImageList_LED = New System.Windows.Forms.ImageList(Me.components)
        Me.Label_Timer_Stopwatch = New System.Windows.Forms.Label()
        Me.Label_Timer_Speed = New System.Windows.Forms.Label()
        Me.Label_Timer_Status = New System.Windows.Forms.Label()
        Me.ImageList_BulletLED = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox_LED = New System.Windows.Forms.GroupBox()
        Me.Label_LED_SNIFF = New System.Windows.Forms.Label()
        Me.Label_LED_Error = New System.Windows.Forms.Label()
        Me.Label_LED_Log = New System.Windows.Forms.Label()
        Me.Timer_LED_LOG = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox_Instant_Command = New System.Windows.Forms.CheckBox()
        Me.Status_Timer_Flash = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripButton_FileList = New System.Windows.Forms.ToolStripButton()
        Me.CheckBox_FileList = New System.Windows.Forms.CheckBox()
        Me.ToolStripButton_CleanR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_Show_curr = New System.Windows.Forms.ToolStripButton()
        Me.MostraOPZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label_Mon_DimFileCurr = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label_LED_Checking = New System.Windows.Forms.Label()
        Me.Timer_LED_Checking = New System.Windows.Forms.Timer(Me.components)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox_EnableFolders = New System.Windows.Forms.PictureBox()
        Me.PictureBox_EnableCommand = New System.Windows.Forms.PictureBox()
        Me.PictureBox_EnableSniffer = New System.Windows.Forms.PictureBox()
        Me.PictureBox_EnableDIM = New System.Windows.Forms.PictureBox()
        Me.PictureBox_EnableTimer = New System.Windows.Forms.PictureBox()
        Me.SbloccaLingueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SbloccaAutoKillLOGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton_UnLock = New System.Windows.Forms.ToolStripButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadioButton_ALL_file = New System.Windows.Forms.RadioButton()
        Me.RadioButton_COMMON = New System.Windows.Forms.RadioButton()
        Me.SF_frequenti = New System.Windows.Forms.CheckBox()
        Me.SF_temp = New System.Windows.Forms.CheckBox()
        Me.SF_cd_dvd = New System.Windows.Forms.CheckBox()
        Me.SF_exe_sys = New System.Windows.Forms.CheckBox()
        Me.SF_compressi = New System.Windows.Forms.CheckBox()
        Me.SF_backup = New System.Windows.Forms.CheckBox()
        Me.SF_documenti = New System.Windows.Forms.CheckBox()
        Me.SF_immagini = New System.Windows.Forms.CheckBox()
        Me.SF_video = New System.Windows.Forms.CheckBox()
        Me.SF_audio = New System.Windows.Forms.CheckBox()
        Me.RadioButton_CUSTOM = New System.Windows.Forms.RadioButton()
        Me.TextBox_EXTs = New System.Windows.Forms.TextBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_load_EXT = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_save_EXT = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_clean_EXT = New System.Windows.Forms.ToolStripButton()
        Me.PictureBox_EnableEXT = New System.Windows.Forms.PictureBox()
        Me.GroupBox_EXT = New System.Windows.Forms.GroupBox()
        Me.Button_HIDE = New System.Windows.Forms.Button()
        Me.CheckBox_JOB_AUTO = New System.Windows.Forms.CheckBox()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LicenzaToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.LicenzaDusoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox_FOLDERS.SuspendLayout()
        Me.GroupBox_LOG.SuspendLayout()
        Me.GroupBox_COMMAND.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.GroupBox_SNIFF.SuspendLayout()
        Me.GroupBox_DIM_FILT.SuspendLayout()
        CType(Me.NumericUpDown_SUP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_INF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_TIME.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.NumericUpDown_TEMPO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.GroupBox_DASH.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.GroupBox_Status_MONITOR.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.GroupBox_CHECKUP.SuspendLayout()
        Me.GroupBox_LED.SuspendLayout()
        CType(Me.PictureBox_EnableFolders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_EnableCommand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_EnableSniffer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_EnableDIM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_EnableTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.PictureBox_EnableEXT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_EXT.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AzioniToolStripMenuItem, Me.OpzioniToolStripMenuItem, Me.PowerMoveBOTToolStripMenuItem, Me.InfomazioniToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1342, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AzioniToolStripMenuItem
        '
        Me.AzioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AggiornamentiToolStripMenuItem, Me.PutiInTraybarToolStripMenuItem, Me.ToolStripSeparator2, Me.ResetToolStripMenuItem, Me.ToolStripSeparator3, Me.EsciToolStripMenuItem})
        Me.AzioniToolStripMenuItem.Name = "AzioniToolStripMenuItem"
        Me.AzioniToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.AzioniToolStripMenuItem.Text = "Operations"
        '
        'AggiornamentiToolStripMenuItem
        '
        Me.AggiornamentiToolStripMenuItem.Name = "AggiornamentiToolStripMenuItem"
        Me.AggiornamentiToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.AggiornamentiToolStripMenuItem.Text = "Updates"
        '
        'PutiInTraybarToolStripMenuItem
        '
        Me.PutiInTraybarToolStripMenuItem.Name = "PutiInTraybarToolStripMenuItem"
        Me.PutiInTraybarToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PutiInTraybarToolStripMenuItem.Text = "Put in traybar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(217, 6)
        '
        'ResetToolStripMenuItem
        '
        Me.ResetToolStripMenuItem.Name = "ResetToolStripMenuItem"
        Me.ResetToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ResetToolStripMenuItem.Text = "Reset everything"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(217, 6)
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.EsciToolStripMenuItem.Text = "Exit"
        '
        'OpzioniToolStripMenuItem
        '
        Me.OpzioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LinguaToolStripMenuItem, Me.ToolStripSeparator7, Me.AvviaConWindowsToolStripMenuItem, Me.AvviaInTrayBarToolStripMenuItem, Me.AltaVisibilitàToolStripMenuItem, Me.CheckUpdateShowToolStripMenuItem, Me.AutoKILL_ToolStripMenuItem, Me.ToolStripSeparator8, Me.ResetToolStripMenuItem1, Me.ApplicaESalvaToolStripMenuItem, Me.MostraOPZToolStripMenuItem})
        Me.OpzioniToolStripMenuItem.Name = "OpzioniToolStripMenuItem"
        Me.OpzioniToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OpzioniToolStripMenuItem.Text = "Options"
        '
        'LinguaToolStripMenuItem
        '
        Me.LinguaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem, Me.ItalianoToolStripMenuItem, Me.FrançaisToolStripMenuItem, Me.DeutschToolStripMenuItem, Me.EspañolToolStripMenuItem, Me.PortuguêsToolStripMenuItem, Me.РусскийToolStripMenuItem})
        Me.LinguaToolStripMenuItem.Name = "LinguaToolStripMenuItem"
        Me.LinguaToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.LinguaToolStripMenuItem.Text = "Language"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'ItalianoToolStripMenuItem
        '
        Me.ItalianoToolStripMenuItem.Name = "ItalianoToolStripMenuItem"
        Me.ItalianoToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ItalianoToolStripMenuItem.Text = "Italiano"
        '
        'FrançaisToolStripMenuItem
        '
        Me.FrançaisToolStripMenuItem.Name = "FrançaisToolStripMenuItem"
        Me.FrançaisToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FrançaisToolStripMenuItem.Text = "Français"
        '
        'DeutschToolStripMenuItem
        '
        Me.DeutschToolStripMenuItem.Name = "DeutschToolStripMenuItem"
        Me.DeutschToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.DeutschToolStripMenuItem.Text = "Deutsch"
        '
        'EspañolToolStripMenuItem
        '
        Me.EspañolToolStripMenuItem.Name = "EspañolToolStripMenuItem"
        Me.EspañolToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EspañolToolStripMenuItem.Text = "Español"
        '
        'PortuguêsToolStripMenuItem
        '
        Me.PortuguêsToolStripMenuItem.Name = "PortuguêsToolStripMenuItem"
        Me.PortuguêsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PortuguêsToolStripMenuItem.Text = "Português"
        '
        'РусскийToolStripMenuItem
        '
        Me.РусскийToolStripMenuItem.Name = "РусскийToolStripMenuItem"
        Me.РусскийToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.РусскийToolStripMenuItem.Text = "Русский"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(297, 6)
        '
        'AvviaConWindowsToolStripMenuItem
        '
        Me.AvviaConWindowsToolStripMenuItem.Name = "AvviaConWindowsToolStripMenuItem"
        Me.AvviaConWindowsToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.AvviaConWindowsToolStripMenuItem.Text = "Autostart with Windows"
        '
        'AvviaInTrayBarToolStripMenuItem
        '
        Me.AvviaInTrayBarToolStripMenuItem.Name = "AvviaInTrayBarToolStripMenuItem"
        Me.AvviaInTrayBarToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.AvviaInTrayBarToolStripMenuItem.Text = "Start in the system tray"
        '
        'AltaVisibilitàToolStripMenuItem
        '
        Me.AltaVisibilitàToolStripMenuItem.Name = "AltaVisibilitàToolStripMenuItem"
        Me.AltaVisibilitàToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.AltaVisibilitàToolStripMenuItem.Text = "High visibility"
        '
        'CheckUpdateShowToolStripMenuItem
        '
        Me.CheckUpdateShowToolStripMenuItem.Name = "CheckUpdateShowToolStripMenuItem"
        Me.CheckUpdateShowToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.CheckUpdateShowToolStripMenuItem.Text = "Show updates"
        '
        'AutoKILL_ToolStripMenuItem
        '
        Me.AutoKILL_ToolStripMenuItem.Name = "AutoKILL_ToolStripMenuItem"
        Me.AutoKILL_ToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.AutoKILL_ToolStripMenuItem.Text = "Automatically delete the LOG file"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(297, 6)
        '
        'ResetToolStripMenuItem1
        '
        Me.ResetToolStripMenuItem1.Name = "ResetToolStripMenuItem1"
        Me.ResetToolStripMenuItem1.Size = New System.Drawing.Size(300, 22)
        Me.ResetToolStripMenuItem1.Text = "Default options"
        '
        'ApplicaESalvaToolStripMenuItem
        '
        Me.ApplicaESalvaToolStripMenuItem.Name = "ApplicaESalvaToolStripMenuItem"
        Me.ApplicaESalvaToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.ApplicaESalvaToolStripMenuItem.Text = "Apply and Save"
        '
        'MostraOPZToolStripMenuItem
        '
        Me.MostraOPZToolStripMenuItem.Name = "MostraOPZToolStripMenuItem"
        Me.MostraOPZToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.MostraOPZToolStripMenuItem.Text = "Show options"
        '
        'PowerMoveBOTToolStripMenuItem
        '
        Me.PowerMoveBOTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcquistaPotenziamentiToolStripMenuItem, Me.InserisciCodiciDiSbloccoToolStripMenuItem, Me.ToolStripSeparator4, Me.SbloccaLingueToolStripMenuItem, Me.SbloccaAutoKillLOGToolStripMenuItem})
        Me.PowerMoveBOTToolStripMenuItem.Name = "PowerMoveBOTToolStripMenuItem"
        Me.PowerMoveBOTToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.PowerMoveBOTToolStripMenuItem.Text = "Expansions"
        '
        'AcquistaPotenziamentiToolStripMenuItem
        '
        Me.AcquistaPotenziamentiToolStripMenuItem.Name = "AcquistaPotenziamentiToolStripMenuItem"
        Me.AcquistaPotenziamentiToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.AcquistaPotenziamentiToolStripMenuItem.Text = "How to get expansions"
        '
        'InserisciCodiciDiSbloccoToolStripMenuItem
        '
        Me.InserisciCodiciDiSbloccoToolStripMenuItem.Name = "InserisciCodiciDiSbloccoToolStripMenuItem"
        Me.InserisciCodiciDiSbloccoToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.InserisciCodiciDiSbloccoToolStripMenuItem.Text = "Enter code"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(257, 6)
        '
        'SbloccaLingueToolStripMenuItem
        '
        Me.SbloccaLingueToolStripMenuItem.Name = "SbloccaLingueToolStripMenuItem"
        Me.SbloccaLingueToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.SbloccaLingueToolStripMenuItem.Text = "Unlock languages"
        '
        'SbloccaAutoKillLOGToolStripMenuItem
        '
        Me.SbloccaAutoKillLOGToolStripMenuItem.Name = "SbloccaAutoKillLOGToolStripMenuItem"
        Me.SbloccaAutoKillLOGToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.SbloccaAutoKillLOGToolStripMenuItem.Text = "Unlock the LOG auto-delete"
        '
        'InfomazioniToolStripMenuItem
        '
        Me.InfomazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MiniGuidaToolStripMenuItem, Me.SitiWebToolStripMenuItem, Me.LicenzaToolStripMenuItem, Me.LicenzaDusoToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.InfomazioniToolStripMenuItem.Name = "InfomazioniToolStripMenuItem"
        Me.InfomazioniToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.InfomazioniToolStripMenuItem.Text = "Information"
        '
        'MiniGuidaToolStripMenuItem
        '
        Me.MiniGuidaToolStripMenuItem.Name = "MiniGuidaToolStripMenuItem"
        Me.MiniGuidaToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.MiniGuidaToolStripMenuItem.Text = "Minimum handbook"
        '
        'SitiWebToolStripMenuItem
        '
        Me.SitiWebToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveBOTToolStripMenuItem, Me.FreeIconToolStripMenuItem, Me.MeldalinBlogToolStripMenuItem, Me.IngWelrerelPrivilorToolStripMenuItem})
        Me.SitiWebToolStripMenuItem.Name = "SitiWebToolStripMenuItem"
        Me.SitiWebToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.SitiWebToolStripMenuItem.Text = "Web sites"
        '
        'MoveBOTToolStripMenuItem
        '
        Me.MoveBOTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaginaWebToolStripMenuItem, Me.FacebookToolStripMenuItem})
        Me.MoveBOTToolStripMenuItem.Name = "MoveBOTToolStripMenuItem"
        Me.MoveBOTToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.MoveBOTToolStripMenuItem.Text = "MoveBOT"
        '
        'PaginaWebToolStripMenuItem
        '
        Me.PaginaWebToolStripMenuItem.Name = "PaginaWebToolStripMenuItem"
        Me.PaginaWebToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PaginaWebToolStripMenuItem.Text = "Web page"
        '
        'FacebookToolStripMenuItem
        '
        Me.FacebookToolStripMenuItem.Name = "FacebookToolStripMenuItem"
        Me.FacebookToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.FacebookToolStripMenuItem.Text = "Facebook page"
        '
        'FreeIconToolStripMenuItem
        '
        Me.FreeIconToolStripMenuItem.Name = "FreeIconToolStripMenuItem"
        Me.FreeIconToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.FreeIconToolStripMenuItem.Text = "FatCow (Free Icons)"
        '
        'MeldalinBlogToolStripMenuItem
        '
        Me.MeldalinBlogToolStripMenuItem.Name = "MeldalinBlogToolStripMenuItem"
        Me.MeldalinBlogToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.MeldalinBlogToolStripMenuItem.Text = "Meldalin Blog"
        Me.MeldalinBlogToolStripMenuItem.Visible = False
        '
        'IngWelrerelPrivilorToolStripMenuItem
        '
        Me.IngWelrerelPrivilorToolStripMenuItem.Name = "IngWelrerelPrivilorToolStripMenuItem"
        Me.IngWelrerelPrivilorToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.IngWelrerelPrivilorToolStripMenuItem.Text = "Ing. Welrerel Privilor"
        Me.IngWelrerelPrivilorToolStripMenuItem.Visible = False
        '
        'LicenzaToolStripMenuItem
        '
        Me.LicenzaToolStripMenuItem.Name = "LicenzaToolStripMenuItem"
        Me.LicenzaToolStripMenuItem.Size = New System.Drawing.Size(217, 6)
        '
        'LicenzaDusoToolStripMenuItem
        '
        Me.LicenzaDusoToolStripMenuItem.Name = "LicenzaDusoToolStripMenuItem"
        Me.LicenzaDusoToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.LicenzaDusoToolStripMenuItem.Text = "User license"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.AboutToolStripMenuItem.Text = "About..."
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel_JOB, Me.ToolStripSeparator1, Me.ToolStripButton_LOADj, Me.ToolStripButton_SAVEj, Me.ToolStripButton_OpenJobCust, Me.ToolStripButton_SaveJobCust, Me.ToolStripButton_RESETj, Me.ToolStripButton_Show_curr, Me.ToolStripButton_UnLock, Me.ToolStripLabel1})
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1342, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel_JOB
        '
        Me.ToolStripLabel_JOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel_JOB.Name = "ToolStripLabel_JOB"
        Me.ToolStripLabel_JOB.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripLabel_JOB.Text = "JOB"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_LOADj
        '
        Me.ToolStripButton_LOADj.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_LOADj.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_LOADj.Name = "ToolStripButton_LOADj"
        Me.ToolStripButton_LOADj.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_LOADj.Text = "Load"
        '
        'ToolStripButton_SAVEj
        '
        Me.ToolStripButton_SAVEj.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_SAVEj.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_SAVEj.Name = "ToolStripButton_SAVEj"
        Me.ToolStripButton_SAVEj.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_SAVEj.Text = "Save"
        '
        'ToolStripButton_OpenJobCust
        '
        Me.ToolStripButton_OpenJobCust.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_OpenJobCust.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_OpenJobCust.Name = "ToolStripButton_OpenJobCust"
        Me.ToolStripButton_OpenJobCust.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_OpenJobCust.Text = "Load..."
        '
        'ToolStripButton_SaveJobCust
        '
        Me.ToolStripButton_SaveJobCust.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_SaveJobCust.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_SaveJobCust.Name = "ToolStripButton_SaveJobCust"
        Me.ToolStripButton_SaveJobCust.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_SaveJobCust.Text = "Save..."
        '
        'ToolStripButton_RESETj
        '
        Me.ToolStripButton_RESETj.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_RESETj.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_RESETj.Name = "ToolStripButton_RESETj"
        Me.ToolStripButton_RESETj.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_RESETj.Text = "Default"
        '
        'ToolStripButton_Show_curr
        '
        Me.ToolStripButton_Show_curr.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Show_curr.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Show_curr.Name = "ToolStripButton_Show_curr"
        Me.ToolStripButton_Show_curr.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_Show_curr.Text = "Look"
        '
        'ToolStripButton_UnLock
        '
        Me.ToolStripButton_UnLock.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_UnLock.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_UnLock.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_UnLock.Name = "ToolStripButton_UnLock"
        Me.ToolStripButton_UnLock.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_UnLock.Text = "Unlock..."
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(0, 22)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownBar_Status_ico, Me.ToolStripStatusLabel1, Me.FileN_Laberl, Me.DownBar_TR, Me.ToolStripStatusLabel2, Me.Dest_Disk_Label, Me.ToolStripStatusLabel3, Me.Disk_Space_Free_Label, Me.ToolStripStatusLabel5, Me.Label_DOWN_RAM, Me.ToolStripStatusLabel4, Me.Label_DOWN_Orologio})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 698)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1342, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'DownBar_Status_ico
        '
        Me.DownBar_Status_ico.AutoSize = False
        Me.DownBar_Status_ico.Name = "DownBar_Status_ico"
        Me.DownBar_Status_ico.Size = New System.Drawing.Size(16, 17)
        Me.DownBar_Status_ico.Text = ""
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel1.Text = "Files:"
        '
        'FileN_Laberl
        '
        Me.FileN_Laberl.Name = "FileN_Laberl"
        Me.FileN_Laberl.Size = New System.Drawing.Size(28, 17)
        Me.FileN_Laberl.Text = "0/0"
        '
        'DownBar_TR
        '
        Me.DownBar_TR.Name = "DownBar_TR"
        Me.DownBar_TR.Size = New System.Drawing.Size(700, 17)
        Me.DownBar_TR.Spring = True
        Me.DownBar_TR.Text = ""
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel2.Text = "Disk:"
        '
        'Dest_Disk_Label
        '
        Me.Dest_Disk_Label.Name = "Dest_Disk_Label"
        Me.Dest_Disk_Label.Size = New System.Drawing.Size(12, 17)
        Me.Dest_Disk_Label.Text = "-"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel3.Text = "Free:"
        '
        'Disk_Space_Free_Label
        '
        Me.Disk_Space_Free_Label.Name = "Disk_Space_Free_Label"
        Me.Disk_Space_Free_Label.Size = New System.Drawing.Size(44, 17)
        Me.Disk_Space_Free_Label.Text = "0,00 B"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel5.Text = "RAM:"
        '
        'Label_DOWN_RAM
        '
        Me.Label_DOWN_RAM.Name = "Label_DOWN_RAM"
        Me.Label_DOWN_RAM.Size = New System.Drawing.Size(44, 17)
        Me.Label_DOWN_RAM.Text = "0,00 B"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel4.Text = "Time:"
        '
        'Label_DOWN_Orologio
        '
        Me.Label_DOWN_Orologio.Name = "Label_DOWN_Orologio"
        Me.Label_DOWN_Orologio.Size = New System.Drawing.Size(52, 17)
        Me.Label_DOWN_Orologio.Text = "00:00:00"
        '
        'GroupBox_FOLDERS
        '
        Me.GroupBox_FOLDERS.Controls.Add(Me.GroupBox4)
        Me.GroupBox_FOLDERS.Controls.Add(Me.GroupBox3)
        Me.GroupBox_FOLDERS.Controls.Add(Me.PictureBox_EnableFolders)
        Me.GroupBox_FOLDERS.Location = New System.Drawing.Point(5, 54)
        Me.GroupBox_FOLDERS.Name = "GroupBox_FOLDERS"
        Me.GroupBox_FOLDERS.Size = New System.Drawing.Size(340, 290)
        Me.GroupBox_FOLDERS.TabIndex = 3
        Me.GroupBox_FOLDERS.Text = "FOLDERS"
        '
        'PictureBox_EnableFolders
        '
        Me.PictureBox_EnableFolders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_EnableFolders.Location = New System.Drawing.Point(316, 0)
        Me.PictureBox_EnableFolders.Name = "PictureBox_EnableFolders"
        Me.PictureBox_EnableFolders.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_EnableFolders.TabIndex = 0
        Me.PictureBox_EnableFolders.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.ListBox_Folders)
        Me.GroupBox3.Controls.Add(Me.ToolStrip4)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(328, 182)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.Text = "Select source folders:"
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_ADD, Me.ToolStripButton_REMOVE, Me.ToolStripButton_OPEN, Me.ToolStripButton_RemALL})
        Me.ToolStrip4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(322, 25)
        Me.ToolStrip4.TabIndex = 0
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'ToolStripButton_ADD
        '
        Me.ToolStripButton_ADD.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_ADD.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_ADD.Name = "ToolStripButton_ADD"
        Me.ToolStripButton_ADD.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_ADD.Text = "Add"
        '
        'ToolStripButton_REMOVE
        '
        Me.ToolStripButton_REMOVE.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_REMOVE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_REMOVE.Name = "ToolStripButton_REMOVE"
        Me.ToolStripButton_REMOVE.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_REMOVE.Text = "Remove"
        '
        'ToolStripButton_OPEN
        '
        Me.ToolStripButton_OPEN.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_OPEN.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_OPEN.Name = "ToolStripButton_OPEN"
        Me.ToolStripButton_OPEN.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_OPEN.Text = "Open"
        '
        'ToolStripButton_RemALL
        '
        Me.ToolStripButton_RemALL.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_RemALL.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_RemALL.Name = "ToolStripButton_RemALL"
        Me.ToolStripButton_RemALL.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_RemALL.Text = "Clear"
        '
        'ListBox_Folders
        '
        Me.ListBox_Folders.FormattingEnabled = True
        Me.ListBox_Folders.HorizontalScrollbar = True
        Me.ListBox_Folders.IntegralHeight = False
        Me.ListBox_Folders.Location = New System.Drawing.Point(6, 44)
        Me.ListBox_Folders.Name = "ListBox_Folders"
        Me.ListBox_Folders.Size = New System.Drawing.Size(316, 108)
        Me.ListBox_Folders.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 158)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Remaining folders:"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(242, 155)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 18)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "0"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Cartella_Dest_Label)
        Me.GroupBox4.Controls.Add(Me.ToolStrip5)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 204)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(328, 80)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.Text = "Select destination folder:"
        '
        'ToolStrip5
        '
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton13, Me.ToolStripButton14})
        Me.ToolStrip5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(322, 25)
        Me.ToolStrip5.TabIndex = 0
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton13.Text = "Set"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton14.Text = "Open"
        '
        'Cartella_Dest_Label
        '
        Me.Cartella_Dest_Label.AutoEllipsis = True
        Me.Cartella_Dest_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Cartella_Dest_Label.Location = New System.Drawing.Point(6, 46)
        Me.Cartella_Dest_Label.Name = "Cartella_Dest_Label"
        Me.Cartella_Dest_Label.Size = New System.Drawing.Size(316, 24)
        Me.Cartella_Dest_Label.TabIndex = 1
        Me.Cartella_Dest_Label.Text = ""
        Me.Cartella_Dest_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_EXT
        '
        Me.GroupBox_EXT.Controls.Add(Me.Panel2)
        Me.GroupBox_EXT.Controls.Add(Me.RadioButton_CUSTOM)
        Me.GroupBox_EXT.Controls.Add(Me.Panel1)
        Me.GroupBox_EXT.Controls.Add(Me.RadioButton_COMMON)
        Me.GroupBox_EXT.Controls.Add(Me.RadioButton_ALL_file)
        Me.GroupBox_EXT.Controls.Add(Me.PictureBox_EnableEXT)
        Me.GroupBox_EXT.Location = New System.Drawing.Point(5, 348)
        Me.GroupBox_EXT.Name = "GroupBox_EXT"
        Me.GroupBox_EXT.Size = New System.Drawing.Size(340, 346)
        Me.GroupBox_EXT.TabIndex = 4
        Me.GroupBox_EXT.Text = "EXTENSIONS OF FILES"
        '
        'PictureBox_EnableEXT
        '
        Me.PictureBox_EnableEXT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_EnableEXT.Location = New System.Drawing.Point(316, 0)
        Me.PictureBox_EnableEXT.Name = "PictureBox_EnableEXT"
        Me.PictureBox_EnableEXT.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_EnableEXT.TabIndex = 0
        Me.PictureBox_EnableEXT.TabStop = False
        '
        'RadioButton_ALL_file
        '
        Me.RadioButton_ALL_file.AutoSize = True
        Me.RadioButton_ALL_file.Checked = True
        Me.RadioButton_ALL_file.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton_ALL_file.Name = "RadioButton_ALL_file"
        Me.RadioButton_ALL_file.Size = New System.Drawing.Size(200, 17)
        Me.RadioButton_ALL_file.TabIndex = 1
        Me.RadioButton_ALL_file.TabStop = True
        Me.RadioButton_ALL_file.Text = "No filter applied. (All files)"
        Me.RadioButton_ALL_file.UseVisualStyleBackColor = True
        '
        'RadioButton_COMMON
        '
        Me.RadioButton_COMMON.AutoSize = True
        Me.RadioButton_COMMON.Location = New System.Drawing.Point(8, 38)
        Me.RadioButton_COMMON.Name = "RadioButton_COMMON"
        Me.RadioButton_COMMON.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton_COMMON.TabIndex = 2
        Me.RadioButton_COMMON.TabStop = True
        Me.RadioButton_COMMON.Text = "Most common extensions by type."
        Me.RadioButton_COMMON.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SF_cd_dvd)
        Me.Panel1.Controls.Add(Me.SF_exe_sys)
        Me.Panel1.Controls.Add(Me.SF_backup)
        Me.Panel1.Controls.Add(Me.SF_temp)
        Me.Panel1.Controls.Add(Me.SF_compressi)
        Me.Panel1.Controls.Add(Me.SF_documenti)
        Me.Panel1.Controls.Add(Me.SF_immagini)
        Me.Panel1.Controls.Add(Me.SF_video)
        Me.Panel1.Controls.Add(Me.SF_audio)
        Me.Panel1.Controls.Add(Me.SF_frequenti)
        Me.Panel1.Location = New System.Drawing.Point(24, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(308, 190)
        Me.Panel1.TabIndex = 3
        '
        'SF_frequenti
        '
        Me.SF_frequenti.AutoSize = True
        Me.SF_frequenti.Location = New System.Drawing.Point(0, 0)
        Me.SF_frequenti.Name = "SF_frequenti"
        Me.SF_frequenti.Size = New System.Drawing.Size(164, 17)
        Me.SF_frequenti.TabIndex = 0
        Me.SF_frequenti.Text = "Most frequent extensions"
        Me.SF_frequenti.UseVisualStyleBackColor = True
        '
        'SF_audio
        '
        Me.SF_audio.AutoSize = True
        Me.SF_audio.Location = New System.Drawing.Point(0, 19)
        Me.SF_audio.Name = "SF_audio"
        Me.SF_audio.Size = New System.Drawing.Size(86, 17)
        Me.SF_audio.TabIndex = 1
        Me.SF_audio.Text = "Audio files"
        Me.SF_audio.UseVisualStyleBackColor = True
        '
        'SF_video
        '
        Me.SF_video.AutoSize = True
        Me.SF_video.Location = New System.Drawing.Point(0, 38)
        Me.SF_video.Name = "SF_video"
        Me.SF_video.Size = New System.Drawing.Size(86, 17)
        Me.SF_video.TabIndex = 2
        Me.SF_video.Text = "Video files"
        Me.SF_video.UseVisualStyleBackColor = True
        '
        'SF_immagini
        '
        Me.SF_immagini.AutoSize = True
        Me.SF_immagini.Location = New System.Drawing.Point(0, 57)
        Me.SF_immagini.Name = "SF_immagini"
        Me.SF_immagini.Size = New System.Drawing.Size(56, 17)
        Me.SF_immagini.TabIndex = 3
        Me.SF_immagini.Text = "Images"
        Me.SF_immagini.UseVisualStyleBackColor = True
        '
        'SF_documenti
        '
        Me.SF_documenti.AutoSize = True
        Me.SF_documenti.Location = New System.Drawing.Point(0, 76)
        Me.SF_documenti.Name = "SF_documenti"
        Me.SF_documenti.Size = New System.Drawing.Size(74, 17)
        Me.SF_documenti.TabIndex = 4
        Me.SF_documenti.Text = "Documents"
        Me.SF_documenti.UseVisualStyleBackColor = True
        '
        'SF_compressi
        '
        Me.SF_compressi.AutoSize = True
        Me.SF_compressi.Location = New System.Drawing.Point(0, 95)
        Me.SF_compressi.Name = "SF_compressi"
        Me.SF_compressi.Size = New System.Drawing.Size(134, 17)
        Me.SF_compressi.TabIndex = 5
        Me.SF_compressi.Text = "Compressed archives"
        Me.SF_compressi.UseVisualStyleBackColor = True
        '
        'SF_temp
        '
        Me.SF_temp.AutoSize = True
        Me.SF_temp.Location = New System.Drawing.Point(0, 114)
        Me.SF_temp.Name = "SF_temp"
        Me.SF_temp.Size = New System.Drawing.Size(110, 17)
        Me.SF_temp.TabIndex = 6
        Me.SF_temp.Text = "Temporary files"
        Me.SF_temp.UseVisualStyleBackColor = True
        '
        'SF_backup
        '
        Me.SF_backup.AutoSize = True
        Me.SF_backup.Location = New System.Drawing.Point(0, 133)
        Me.SF_backup.Name = "SF_backup"
        Me.SF_backup.Size = New System.Drawing.Size(92, 17)
        Me.SF_backup.TabIndex = 7
        Me.SF_backup.Text = "Backup files"
        Me.SF_backup.UseVisualStyleBackColor = True
        '
        'SF_exe_sys
        '
        Me.SF_exe_sys.AutoSize = True
        Me.SF_exe_sys.Location = New System.Drawing.Point(0, 152)
        Me.SF_exe_sys.Name = "SF_exe_sys"
        Me.SF_exe_sys.Size = New System.Drawing.Size(152, 17)
        Me.SF_exe_sys.TabIndex = 8
        Me.SF_exe_sys.Text = "Executables and system"
        Me.SF_exe_sys.UseVisualStyleBackColor = True
        '
        'SF_cd_dvd
        '
        Me.SF_cd_dvd.AutoSize = True
        Me.SF_cd_dvd.Location = New System.Drawing.Point(0, 171)
        Me.SF_cd_dvd.Name = "SF_cd_dvd"
        Me.SF_cd_dvd.Size = New System.Drawing.Size(56, 17)
        Me.SF_cd_dvd.TabIndex = 9
        Me.SF_cd_dvd.Text = "DVD/CD"
        Me.SF_cd_dvd.UseVisualStyleBackColor = True
        '
        'RadioButton_CUSTOM
        '
        Me.RadioButton_CUSTOM.AutoSize = True
        Me.RadioButton_CUSTOM.Location = New System.Drawing.Point(8, 250)
        Me.RadioButton_CUSTOM.Name = "RadioButton_CUSTOM"
        Me.RadioButton_CUSTOM.Size = New System.Drawing.Size(128, 17)
        Me.RadioButton_CUSTOM.TabIndex = 4
        Me.RadioButton_CUSTOM.TabStop = True
        Me.RadioButton_CUSTOM.Text = "Custom extensions."
        Me.RadioButton_CUSTOM.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TextBox_EXTs)
        Me.Panel2.Controls.Add(Me.ToolStrip2)
        Me.Panel2.Location = New System.Drawing.Point(8, 270)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(324, 70)
        Me.Panel2.TabIndex = 5
        '
        'TextBox_EXTs
        '
        Me.TextBox_EXTs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_EXTs.Location = New System.Drawing.Point(0, 25)
        Me.TextBox_EXTs.Multiline = True
        Me.TextBox_EXTs.Name = "TextBox_EXTs"
        Me.TextBox_EXTs.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_EXTs.Size = New System.Drawing.Size(324, 45)
        Me.TextBox_EXTs.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_load_EXT, Me.ToolStripButton_save_EXT, Me.ToolStripButton_clean_EXT})
        Me.ToolStrip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(324, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton_load_EXT
        '
        Me.ToolStripButton_load_EXT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_load_EXT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_load_EXT.Name = "ToolStripButton_load_EXT"
        Me.ToolStripButton_load_EXT.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_load_EXT.Text = "Load"
        '
        'ToolStripButton_save_EXT
        '
        Me.ToolStripButton_save_EXT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_save_EXT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_save_EXT.Name = "ToolStripButton_save_EXT"
        Me.ToolStripButton_save_EXT.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_save_EXT.Text = "Save"
        '
        'ToolStripButton_clean_EXT
        '
        Me.ToolStripButton_clean_EXT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_clean_EXT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_clean_EXT.Name = "ToolStripButton_clean_EXT"
        Me.ToolStripButton_clean_EXT.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_clean_EXT.Text = "Clear"
        '
        'GroupBox_COMMAND
        '
        Me.GroupBox_COMMAND.Controls.Add(Me.CheckBox_OVERWRITE)
        Me.GroupBox_COMMAND.Controls.Add(Me.Panel3)
        Me.GroupBox_COMMAND.Controls.Add(Me.RadioButton_ESEGUI)
        Me.GroupBox_COMMAND.Controls.Add(Me.RadioButton_ELIMINA)
        Me.GroupBox_COMMAND.Controls.Add(Me.RadioButton_CESTINA)
        Me.GroupBox_COMMAND.Controls.Add(Me.RadioButton_TAGLIA)
        Me.GroupBox_COMMAND.Controls.Add(Me.RadioButton_COPIA)
        Me.GroupBox_COMMAND.Controls.Add(Me.PictureBox_EnableCommand)
        Me.GroupBox_COMMAND.Location = New System.Drawing.Point(349, 54)
        Me.GroupBox_COMMAND.Name = "GroupBox_COMMAND"
        Me.GroupBox_COMMAND.Size = New System.Drawing.Size(330, 168)
        Me.GroupBox_COMMAND.TabIndex = 5
        Me.GroupBox_COMMAND.Text = "COMMAND TO EXECUTE"
        '
        'PictureBox_EnableCommand
        '
        Me.PictureBox_EnableCommand.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_EnableCommand.Location = New System.Drawing.Point(306, 0)
        Me.PictureBox_EnableCommand.Name = "PictureBox_EnableCommand"
        Me.PictureBox_EnableCommand.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_EnableCommand.TabIndex = 0
        Me.PictureBox_EnableCommand.TabStop = False
        '
        'RadioButton_COPIA
        '
        Me.RadioButton_COPIA.AutoSize = True
        Me.RadioButton_COPIA.Checked = True
        Me.RadioButton_COPIA.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton_COPIA.Name = "RadioButton_COPIA"
        Me.RadioButton_COPIA.Size = New System.Drawing.Size(44, 17)
        Me.RadioButton_COPIA.TabIndex = 1
        Me.RadioButton_COPIA.TabStop = True
        Me.RadioButton_COPIA.Text = "Copy"
        Me.RadioButton_COPIA.UseVisualStyleBackColor = True
        '
        'RadioButton_TAGLIA
        '
        Me.RadioButton_TAGLIA.AutoSize = True
        Me.RadioButton_TAGLIA.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton_TAGLIA.Name = "RadioButton_TAGLIA"
        Me.RadioButton_TAGLIA.Size = New System.Drawing.Size(38, 17)
        Me.RadioButton_TAGLIA.TabIndex = 2
        Me.RadioButton_TAGLIA.TabStop = True
        Me.RadioButton_TAGLIA.Text = "Cut"
        Me.RadioButton_TAGLIA.UseVisualStyleBackColor = True
        '
        'RadioButton_CESTINA
        '
        Me.RadioButton_CESTINA.AutoSize = True
        Me.RadioButton_CESTINA.Location = New System.Drawing.Point(8, 60)
        Me.RadioButton_CESTINA.Name = "RadioButton_CESTINA"
        Me.RadioButton_CESTINA.Size = New System.Drawing.Size(68, 17)
        Me.RadioButton_CESTINA.TabIndex = 3
        Me.RadioButton_CESTINA.TabStop = True
        Me.RadioButton_CESTINA.Text = "Trashing"
        Me.RadioButton_CESTINA.UseVisualStyleBackColor = True
        '
        'RadioButton_ELIMINA
        '
        Me.RadioButton_ELIMINA.AutoSize = True
        Me.RadioButton_ELIMINA.Location = New System.Drawing.Point(166, 20)
        Me.RadioButton_ELIMINA.Name = "RadioButton_ELIMINA"
        Me.RadioButton_ELIMINA.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton_ELIMINA.TabIndex = 4
        Me.RadioButton_ELIMINA.TabStop = True
        Me.RadioButton_ELIMINA.Text = "Delete"
        Me.RadioButton_ELIMINA.UseVisualStyleBackColor = True
        '
        'RadioButton_ESEGUI
        '
        Me.RadioButton_ESEGUI.AutoSize = True
        Me.RadioButton_ESEGUI.Location = New System.Drawing.Point(166, 40)
        Me.RadioButton_ESEGUI.Name = "RadioButton_ESEGUI"
        Me.RadioButton_ESEGUI.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton_ESEGUI.TabIndex = 5
        Me.RadioButton_ESEGUI.TabStop = True
        Me.RadioButton_ESEGUI.Text = "Execute"
        Me.RadioButton_ESEGUI.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ToolStrip3)
        Me.Panel3.Controls.Add(Me.Label_EXE)
        Me.Panel3.Location = New System.Drawing.Point(8, 84)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(314, 52)
        Me.Panel3.TabIndex = 6
        '
        'Label_EXE
        '
        Me.Label_EXE.AutoEllipsis = True
        Me.Label_EXE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_EXE.Location = New System.Drawing.Point(0, 27)
        Me.Label_EXE.Name = "Label_EXE"
        Me.Label_EXE.Size = New System.Drawing.Size(314, 24)
        Me.Label_EXE.TabIndex = 0
        Me.Label_EXE.Text = ""
        Me.Label_EXE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_LOAD, Me.ToolStripButton_TRY, Me.ToolStripButton_SHOW, Me.ToolStripButton_RESET})
        Me.ToolStrip3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(314, 25)
        Me.ToolStrip3.TabIndex = 1
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripButton_LOAD
        '
        Me.ToolStripButton_LOAD.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_LOAD.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_LOAD.Name = "ToolStripButton_LOAD"
        Me.ToolStripButton_LOAD.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_LOAD.Text = "Set"
        '
        'ToolStripButton_TRY
        '
        Me.ToolStripButton_TRY.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_TRY.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_TRY.Name = "ToolStripButton_TRY"
        Me.ToolStripButton_TRY.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_TRY.Text = "Start"
        '
        'ToolStripButton_SHOW
        '
        Me.ToolStripButton_SHOW.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_SHOW.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_SHOW.Name = "ToolStripButton_SHOW"
        Me.ToolStripButton_SHOW.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_SHOW.Text = "Path"
        '
        'ToolStripButton_RESET
        '
        Me.ToolStripButton_RESET.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_RESET.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_RESET.Name = "ToolStripButton_RESET"
        Me.ToolStripButton_RESET.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_RESET.Text = "Default"
        '
        'CheckBox_OVERWRITE
        '
        Me.CheckBox_OVERWRITE.AutoSize = True
        Me.CheckBox_OVERWRITE.Location = New System.Drawing.Point(8, 142)
        Me.CheckBox_OVERWRITE.Name = "CheckBox_OVERWRITE"
        Me.CheckBox_OVERWRITE.Size = New System.Drawing.Size(104, 17)
        Me.CheckBox_OVERWRITE.TabIndex = 7
        Me.CheckBox_OVERWRITE.Text = "Overwrite file"
        Me.CheckBox_OVERWRITE.UseVisualStyleBackColor = True
        '
        'GroupBox_DIM_FILT
        '
        Me.GroupBox_DIM_FILT.Controls.Add(Me.ComboBox_SUP)
        Me.GroupBox_DIM_FILT.Controls.Add(Me.NumericUpDown_SUP)
        Me.GroupBox_DIM_FILT.Controls.Add(Me.Label3)
        Me.GroupBox_DIM_FILT.Controls.Add(Me.ComboBox_INF)
        Me.GroupBox_DIM_FILT.Controls.Add(Me.NumericUpDown_INF)
        Me.GroupBox_DIM_FILT.Controls.Add(Me.Label2)
        Me.GroupBox_DIM_FILT.Controls.Add(Me.RadioButton_TRA)
        Me.GroupBox_DIM_FILT.Controls.Add(Me.RadioButton_INF)
        Me.GroupBox_DIM_FILT.Controls.Add(Me.RadioButton_SUP)
        Me.GroupBox_DIM_FILT.Controls.Add(Me.RadioButton_ALL_dim)
        Me.GroupBox_DIM_FILT.Controls.Add(Me.PictureBox_EnableDIM)
        Me.GroupBox_DIM_FILT.Location = New System.Drawing.Point(349, 226)
        Me.GroupBox_DIM_FILT.Name = "GroupBox_DIM_FILT"
        Me.GroupBox_DIM_FILT.Size = New System.Drawing.Size(330, 160)
        Me.GroupBox_DIM_FILT.TabIndex = 6
        Me.GroupBox_DIM_FILT.Text = "DIMENSIONS OF FILES"
        '
        'PictureBox_EnableDIM
        '
        Me.PictureBox_EnableDIM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_EnableDIM.Location = New System.Drawing.Point(306, 0)
        Me.PictureBox_EnableDIM.Name = "PictureBox_EnableDIM"
        Me.PictureBox_EnableDIM.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_EnableDIM.TabIndex = 0
        Me.PictureBox_EnableDIM.TabStop = False
        '
        'RadioButton_ALL_dim
        '
        Me.RadioButton_ALL_dim.AutoSize = True
        Me.RadioButton_ALL_dim.Checked = True
        Me.RadioButton_ALL_dim.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton_ALL_dim.Name = "RadioButton_ALL_dim"
        Me.RadioButton_ALL_dim.Size = New System.Drawing.Size(74, 17)
        Me.RadioButton_ALL_dim.TabIndex = 1
        Me.RadioButton_ALL_dim.TabStop = True
        Me.RadioButton_ALL_dim.Text = "Any size."
        Me.RadioButton_ALL_dim.UseVisualStyleBackColor = True
        '
        'RadioButton_SUP
        '
        Me.RadioButton_SUP.AutoSize = True
        Me.RadioButton_SUP.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton_SUP.Name = "RadioButton_SUP"
        Me.RadioButton_SUP.Size = New System.Drawing.Size(122, 17)
        Me.RadioButton_SUP.TabIndex = 2
        Me.RadioButton_SUP.TabStop = True
        Me.RadioButton_SUP.Text = "Greater than SUP."
        Me.RadioButton_SUP.UseVisualStyleBackColor = True
        '
        'RadioButton_INF
        '
        Me.RadioButton_INF.AutoSize = True
        Me.RadioButton_INF.Location = New System.Drawing.Point(8, 60)
        Me.RadioButton_INF.Name = "RadioButton_INF"
        Me.RadioButton_INF.Size = New System.Drawing.Size(104, 17)
        Me.RadioButton_INF.TabIndex = 3
        Me.RadioButton_INF.TabStop = True
        Me.RadioButton_INF.Text = "Less than INF."
        Me.RadioButton_INF.UseVisualStyleBackColor = True
        '
        'RadioButton_TRA
        '
        Me.RadioButton_TRA.AutoSize = True
        Me.RadioButton_TRA.Location = New System.Drawing.Point(8, 80)
        Me.RadioButton_TRA.Name = "RadioButton_TRA"
        Me.RadioButton_TRA.Size = New System.Drawing.Size(140, 17)
        Me.RadioButton_TRA.TabIndex = 4
        Me.RadioButton_TRA.TabStop = True
        Me.RadioButton_TRA.Text = "Between INF and SUP."
        Me.RadioButton_TRA.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "INF"
        '
        'NumericUpDown_INF
        '
        Me.NumericUpDown_INF.Location = New System.Drawing.Point(44, 106)
        Me.NumericUpDown_INF.Maximum = New Decimal(New Integer() {1023, 0, 0, 0})
        Me.NumericUpDown_INF.Name = "NumericUpDown_INF"
        Me.NumericUpDown_INF.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown_INF.TabIndex = 6
        '
        'ComboBox_INF
        '
        Me.ComboBox_INF.Items.AddRange(New Object() {"Byte", "KB", "MB", "GB"})
        Me.ComboBox_INF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_INF.FormattingEnabled = True
        Me.ComboBox_INF.Location = New System.Drawing.Point(130, 106)
        Me.ComboBox_INF.Name = "ComboBox_INF"
        Me.ComboBox_INF.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox_INF.TabIndex = 7
        Me.ComboBox_INF.SelectedIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 135)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "SUP"
        '
        'NumericUpDown_SUP
        '
        Me.NumericUpDown_SUP.Location = New System.Drawing.Point(44, 132)
        Me.NumericUpDown_SUP.Maximum = New Decimal(New Integer() {1023, 0, 0, 0})
        Me.NumericUpDown_SUP.Name = "NumericUpDown_SUP"
        Me.NumericUpDown_SUP.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown_SUP.TabIndex = 9
        '
        'ComboBox_SUP
        '
        Me.ComboBox_SUP.Items.AddRange(New Object() {"Byte", "KB", "MB", "GB"})
        Me.ComboBox_SUP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_SUP.FormattingEnabled = True
        Me.ComboBox_SUP.Location = New System.Drawing.Point(130, 132)
        Me.ComboBox_SUP.Name = "ComboBox_SUP"
        Me.ComboBox_SUP.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox_SUP.TabIndex = 10
        Me.ComboBox_SUP.SelectedIndex = 0
        '
        'GroupBox_TIME
        '
        Me.GroupBox_TIME.Controls.Add(Me.CheckBox_Instant_Command)
        Me.GroupBox_TIME.Controls.Add(Me.Panel4)
        Me.GroupBox_TIME.Controls.Add(Me.RadioButton_DMODE)
        Me.GroupBox_TIME.Controls.Add(Me.Panel5)
        Me.GroupBox_TIME.Controls.Add(Me.RadioButton_TMODE)
        Me.GroupBox_TIME.Controls.Add(Me.PictureBox_EnableTimer)
        Me.GroupBox_TIME.Location = New System.Drawing.Point(349, 390)
        Me.GroupBox_TIME.Name = "GroupBox_TIME"
        Me.GroupBox_TIME.Size = New System.Drawing.Size(330, 204)
        Me.GroupBox_TIME.TabIndex = 7
        Me.GroupBox_TIME.Text = "TIME MANAGEMENT"
        '
        'PictureBox_EnableTimer
        '
        Me.PictureBox_EnableTimer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_EnableTimer.Location = New System.Drawing.Point(306, 0)
        Me.PictureBox_EnableTimer.Name = "PictureBox_EnableTimer"
        Me.PictureBox_EnableTimer.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_EnableTimer.TabIndex = 0
        Me.PictureBox_EnableTimer.TabStop = False
        '
        'RadioButton_TMODE
        '
        Me.RadioButton_TMODE.AutoSize = True
        Me.RadioButton_TMODE.Checked = True
        Me.RadioButton_TMODE.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton_TMODE.Name = "RadioButton_TMODE"
        Me.RadioButton_TMODE.Size = New System.Drawing.Size(128, 17)
        Me.RadioButton_TMODE.TabIndex = 1
        Me.RadioButton_TMODE.TabStop = True
        Me.RadioButton_TMODE.Text = "Cyclic timer mode."
        Me.RadioButton_TMODE.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.NumericUpDown_TEMPO)
        Me.Panel5.Controls.Add(Me.GG_RadioButton)
        Me.Panel5.Controls.Add(Me.HH_RadioButton)
        Me.Panel5.Controls.Add(Me.MM_RadioButton)
        Me.Panel5.Location = New System.Drawing.Point(24, 38)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(298, 46)
        Me.Panel5.TabIndex = 2
        '
        'MM_RadioButton
        '
        Me.MM_RadioButton.AutoSize = True
        Me.MM_RadioButton.Checked = True
        Me.MM_RadioButton.Location = New System.Drawing.Point(0, 0)
        Me.MM_RadioButton.Name = "MM_RadioButton"
        Me.MM_RadioButton.Size = New System.Drawing.Size(68, 17)
        Me.MM_RadioButton.TabIndex = 0
        Me.MM_RadioButton.TabStop = True
        Me.MM_RadioButton.Text = "Minutes:"
        Me.MM_RadioButton.UseVisualStyleBackColor = True
        '
        'HH_RadioButton
        '
        Me.HH_RadioButton.AutoSize = True
        Me.HH_RadioButton.Location = New System.Drawing.Point(96, 0)
        Me.HH_RadioButton.Name = "HH_RadioButton"
        Me.HH_RadioButton.Size = New System.Drawing.Size(56, 17)
        Me.HH_RadioButton.TabIndex = 1
        Me.HH_RadioButton.TabStop = True
        Me.HH_RadioButton.Text = "Hours:"
        Me.HH_RadioButton.UseVisualStyleBackColor = True
        '
        'GG_RadioButton
        '
        Me.GG_RadioButton.AutoSize = True
        Me.GG_RadioButton.Location = New System.Drawing.Point(192, 0)
        Me.GG_RadioButton.Name = "GG_RadioButton"
        Me.GG_RadioButton.Size = New System.Drawing.Size(50, 17)
        Me.GG_RadioButton.TabIndex = 2
        Me.GG_RadioButton.TabStop = True
        Me.GG_RadioButton.Text = "Days:"
        Me.GG_RadioButton.UseVisualStyleBackColor = True
        '
        'NumericUpDown_TEMPO
        '
        Me.NumericUpDown_TEMPO.Location = New System.Drawing.Point(0, 22)
        Me.NumericUpDown_TEMPO.Maximum = New Decimal(New Integer() {10950, 0, 0, 0})
        Me.NumericUpDown_TEMPO.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_TEMPO.Name = "NumericUpDown_TEMPO"
        Me.NumericUpDown_TEMPO.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown_TEMPO.TabIndex = 3
        Me.NumericUpDown_TEMPO.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(90, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "0:00:01:00"
        '
        'RadioButton_DMODE
        '
        Me.RadioButton_DMODE.AutoSize = True
        Me.RadioButton_DMODE.Location = New System.Drawing.Point(8, 88)
        Me.RadioButton_DMODE.Name = "RadioButton_DMODE"
        Me.RadioButton_DMODE.Size = New System.Drawing.Size(134, 17)
        Me.RadioButton_DMODE.TabIndex = 3
        Me.RadioButton_DMODE.TabStop = True
        Me.RadioButton_DMODE.Text = "Date and time mode."
        Me.RadioButton_DMODE.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.DateTimePicker_DATA)
        Me.Panel4.Controls.Add(Me.DateTimePicker_ORARIO)
        Me.Panel4.Controls.Add(Me.Data_RadioButton)
        Me.Panel4.Controls.Add(Me.All_Days_RadioButton)
        Me.Panel4.Location = New System.Drawing.Point(24, 108)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(298, 66)
        Me.Panel4.TabIndex = 4
        '
        'All_Days_RadioButton
        '
        Me.All_Days_RadioButton.AutoSize = True
        Me.All_Days_RadioButton.Checked = True
        Me.All_Days_RadioButton.Location = New System.Drawing.Point(0, 0)
        Me.All_Days_RadioButton.Name = "All_Days_RadioButton"
        Me.All_Days_RadioButton.Size = New System.Drawing.Size(98, 17)
        Me.All_Days_RadioButton.TabIndex = 0
        Me.All_Days_RadioButton.TabStop = True
        Me.All_Days_RadioButton.Text = "Every day at:"
        Me.All_Days_RadioButton.UseVisualStyleBackColor = True
        '
        'Data_RadioButton
        '
        Me.Data_RadioButton.AutoSize = True
        Me.Data_RadioButton.Location = New System.Drawing.Point(0, 20)
        Me.Data_RadioButton.Name = "Data_RadioButton"
        Me.Data_RadioButton.Size = New System.Drawing.Size(122, 17)
        Me.Data_RadioButton.TabIndex = 1
        Me.Data_RadioButton.TabStop = True
        Me.Data_RadioButton.Text = "On this date, at:"
        Me.Data_RadioButton.UseVisualStyleBackColor = True
        '
        'DateTimePicker_ORARIO
        '
        Me.DateTimePicker_ORARIO.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_ORARIO.Location = New System.Drawing.Point(0, 42)
        Me.DateTimePicker_ORARIO.Name = "DateTimePicker_ORARIO"
        Me.DateTimePicker_ORARIO.ShowUpDown = True
        Me.DateTimePicker_ORARIO.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker_ORARIO.TabIndex = 2
        '
        'DateTimePicker_DATA
        '
        Me.DateTimePicker_DATA.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker_DATA.Location = New System.Drawing.Point(110, 42)
        Me.DateTimePicker_DATA.Name = "DateTimePicker_DATA"
        Me.DateTimePicker_DATA.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePicker_DATA.TabIndex = 3
        '
        'CheckBox_Instant_Command
        '
        Me.CheckBox_Instant_Command.AutoSize = True
        Me.CheckBox_Instant_Command.Location = New System.Drawing.Point(8, 180)
        Me.CheckBox_Instant_Command.Name = "CheckBox_Instant_Command"
        Me.CheckBox_Instant_Command.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox_Instant_Command.TabIndex = 5
        Me.CheckBox_Instant_Command.Text = "Instant command"
        Me.CheckBox_Instant_Command.UseVisualStyleBackColor = True
        '
        'GroupBox_SNIFF
        '
        Me.GroupBox_SNIFF.Controls.Add(Me.Label_SNIFFER_D_old)
        Me.GroupBox_SNIFF.Controls.Add(Me.Label_SNIFFER_N_old)
        Me.GroupBox_SNIFF.Controls.Add(Me.Label29)
        Me.GroupBox_SNIFF.Controls.Add(Me.Label_SNIFFER_D_now)
        Me.GroupBox_SNIFF.Controls.Add(Me.Label_SNIFFER_N_now)
        Me.GroupBox_SNIFF.Controls.Add(Me.Label1)
        Me.GroupBox_SNIFF.Controls.Add(Me.CheckBox_SNIFFER)
        Me.GroupBox_SNIFF.Controls.Add(Me.PictureBox_EnableSniffer)
        Me.GroupBox_SNIFF.Location = New System.Drawing.Point(349, 598)
        Me.GroupBox_SNIFF.Name = "GroupBox_SNIFF"
        Me.GroupBox_SNIFF.Size = New System.Drawing.Size(330, 96)
        Me.GroupBox_SNIFF.TabIndex = 8
        Me.GroupBox_SNIFF.Text = "SNIFF-BOT"
        '
        'PictureBox_EnableSniffer
        '
        Me.PictureBox_EnableSniffer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_EnableSniffer.Location = New System.Drawing.Point(306, 0)
        Me.PictureBox_EnableSniffer.Name = "PictureBox_EnableSniffer"
        Me.PictureBox_EnableSniffer.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_EnableSniffer.TabIndex = 0
        Me.PictureBox_EnableSniffer.TabStop = False
        '
        'CheckBox_SNIFFER
        '
        Me.CheckBox_SNIFFER.AutoSize = True
        Me.CheckBox_SNIFFER.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox_SNIFFER.Name = "CheckBox_SNIFFER"
        Me.CheckBox_SNIFFER.Size = New System.Drawing.Size(92, 17)
        Me.CheckBox_SNIFFER.TabIndex = 1
        Me.CheckBox_SNIFFER.Text = "Sniffer mode"
        Me.CheckBox_SNIFFER.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Current survey:"
        '
        'Label_SNIFFER_N_now
        '
        Me.Label_SNIFFER_N_now.Location = New System.Drawing.Point(170, 43)
        Me.Label_SNIFFER_N_now.Name = "Label_SNIFFER_N_now"
        Me.Label_SNIFFER_N_now.Size = New System.Drawing.Size(60, 18)
        Me.Label_SNIFFER_N_now.TabIndex = 3
        Me.Label_SNIFFER_N_now.Text = "0"
        Me.Label_SNIFFER_N_now.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_SNIFFER_D_now
        '
        Me.Label_SNIFFER_D_now.Location = New System.Drawing.Point(232, 43)
        Me.Label_SNIFFER_D_now.Name = "Label_SNIFFER_D_now"
        Me.Label_SNIFFER_D_now.Size = New System.Drawing.Size(90, 18)
        Me.Label_SNIFFER_D_now.TabIndex = 4
        Me.Label_SNIFFER_D_now.Text = "0,00 B"
        Me.Label_SNIFFER_D_now.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(8, 68)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(118, 13)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = "Previous detection:"
        '
        'Label_SNIFFER_N_old
        '
        Me.Label_SNIFFER_N_old.Location = New System.Drawing.Point(170, 65)
        Me.Label_SNIFFER_N_old.Name = "Label_SNIFFER_N_old"
        Me.Label_SNIFFER_N_old.Size = New System.Drawing.Size(60, 18)
        Me.Label_SNIFFER_N_old.TabIndex = 6
        Me.Label_SNIFFER_N_old.Text = "0"
        Me.Label_SNIFFER_N_old.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_SNIFFER_D_old
        '
        Me.Label_SNIFFER_D_old.Location = New System.Drawing.Point(232, 65)
        Me.Label_SNIFFER_D_old.Name = "Label_SNIFFER_D_old"
        Me.Label_SNIFFER_D_old.Size = New System.Drawing.Size(90, 18)
        Me.Label_SNIFFER_D_old.TabIndex = 7
        Me.Label_SNIFFER_D_old.Text = "0,00 B"
        Me.Label_SNIFFER_D_old.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox_Status_MONITOR
        '
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.ProgressBar_MagicBuffer)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label_MAGICBUFFER_val)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label5)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.ProgressBar2)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label19)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label17)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.ProgressBar1)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label18)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label16)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label_Mon_Cycle)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label_MON_Ciclo)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label_Mon_Average_Speed)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label33)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label_Mon_Speed)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label15)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label_Mon_DimFileCurr)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label12)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label_Mon_Dim_File)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label13)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label_Mon_Num_File)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label10)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label_Mon_Time_Passed)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label6)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label_Mon_Next_Start)
        Me.GroupBox_Status_MONITOR.Controls.Add(Me.Label4)
        Me.GroupBox_Status_MONITOR.Location = New System.Drawing.Point(683, 54)
        Me.GroupBox_Status_MONITOR.Name = "GroupBox_Status_MONITOR"
        Me.GroupBox_Status_MONITOR.Size = New System.Drawing.Size(330, 300)
        Me.GroupBox_Status_MONITOR.TabIndex = 9
        Me.GroupBox_Status_MONITOR.Text = "MONITOR"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Next start:"
        '
        'Label_Mon_Next_Start
        '
        Me.Label_Mon_Next_Start.Location = New System.Drawing.Point(160, 20)
        Me.Label_Mon_Next_Start.Name = "Label_Mon_Next_Start"
        Me.Label_Mon_Next_Start.Size = New System.Drawing.Size(162, 18)
        Me.Label_Mon_Next_Start.TabIndex = 1
        Me.Label_Mon_Next_Start.Text = "-"
        Me.Label_Mon_Next_Start.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Elapsed time:"
        '
        'Label_Mon_Time_Passed
        '
        Me.Label_Mon_Time_Passed.Location = New System.Drawing.Point(160, 40)
        Me.Label_Mon_Time_Passed.Name = "Label_Mon_Time_Passed"
        Me.Label_Mon_Time_Passed.Size = New System.Drawing.Size(162, 18)
        Me.Label_Mon_Time_Passed.TabIndex = 3
        Me.Label_Mon_Time_Passed.Text = "00:00:00"
        Me.Label_Mon_Time_Passed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Files processed:"
        '
        'Label_Mon_Num_File
        '
        Me.Label_Mon_Num_File.Location = New System.Drawing.Point(160, 60)
        Me.Label_Mon_Num_File.Name = "Label_Mon_Num_File"
        Me.Label_Mon_Num_File.Size = New System.Drawing.Size(162, 18)
        Me.Label_Mon_Num_File.TabIndex = 5
        Me.Label_Mon_Num_File.Text = "0/0"
        Me.Label_Mon_Num_File.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 82)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(94, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Data processed:"
        '
        'Label_Mon_Dim_File
        '
        Me.Label_Mon_Dim_File.Location = New System.Drawing.Point(160, 80)
        Me.Label_Mon_Dim_File.Name = "Label_Mon_Dim_File"
        Me.Label_Mon_Dim_File.Size = New System.Drawing.Size(162, 18)
        Me.Label_Mon_Dim_File.TabIndex = 7
        Me.Label_Mon_Dim_File.Text = "0,00 B"
        Me.Label_Mon_Dim_File.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "File size:"
        '
        'Label_Mon_DimFileCurr
        '
        Me.Label_Mon_DimFileCurr.Location = New System.Drawing.Point(160, 100)
        Me.Label_Mon_DimFileCurr.Name = "Label_Mon_DimFileCurr"
        Me.Label_Mon_DimFileCurr.Size = New System.Drawing.Size(162, 18)
        Me.Label_Mon_DimFileCurr.TabIndex = 9
        Me.Label_Mon_DimFileCurr.Text = "0,00 B"
        Me.Label_Mon_DimFileCurr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 122)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 13)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "Speed:"
        '
        'Label_Mon_Speed
        '
        Me.Label_Mon_Speed.Location = New System.Drawing.Point(160, 120)
        Me.Label_Mon_Speed.Name = "Label_Mon_Speed"
        Me.Label_Mon_Speed.Size = New System.Drawing.Size(162, 18)
        Me.Label_Mon_Speed.TabIndex = 11
        Me.Label_Mon_Speed.Text = "0,00 B/s"
        Me.Label_Mon_Speed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(8, 142)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(46, 13)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "Average"
        '
        'Label_Mon_Average_Speed
        '
        Me.Label_Mon_Average_Speed.Location = New System.Drawing.Point(160, 140)
        Me.Label_Mon_Average_Speed.Name = "Label_Mon_Average_Speed"
        Me.Label_Mon_Average_Speed.Size = New System.Drawing.Size(162, 18)
        Me.Label_Mon_Average_Speed.TabIndex = 13
        Me.Label_Mon_Average_Speed.Text = "0,00 B/s"
        Me.Label_Mon_Average_Speed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_MON_Ciclo
        '
        Me.Label_MON_Ciclo.AutoSize = True
        Me.Label_MON_Ciclo.Location = New System.Drawing.Point(8, 162)
        Me.Label_MON_Ciclo.Name = "Label_MON_Ciclo"
        Me.Label_MON_Ciclo.Size = New System.Drawing.Size(82, 13)
        Me.Label_MON_Ciclo.TabIndex = 14
        Me.Label_MON_Ciclo.Text = "Cycle number:"
        '
        'Label_Mon_Cycle
        '
        Me.Label_Mon_Cycle.Location = New System.Drawing.Point(160, 160)
        Me.Label_Mon_Cycle.Name = "Label_Mon_Cycle"
        Me.Label_Mon_Cycle.Size = New System.Drawing.Size(162, 18)
        Me.Label_Mon_Cycle.TabIndex = 15
        Me.Label_Mon_Cycle.Text = "000"
        Me.Label_Mon_Cycle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 184)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 13)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Partial steps:"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(200, 182)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(122, 18)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "0,00 %"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 201)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(314, 14)
        Me.ProgressBar1.TabIndex = 18
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 222)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(106, 13)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Overall progress:"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(200, 220)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(122, 18)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "0,00 %"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(8, 239)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(314, 14)
        Me.ProgressBar2.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 260)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Buffer:"
        '
        'Label_MAGICBUFFER_val
        '
        Me.Label_MAGICBUFFER_val.Location = New System.Drawing.Point(200, 258)
        Me.Label_MAGICBUFFER_val.Name = "Label_MAGICBUFFER_val"
        Me.Label_MAGICBUFFER_val.Size = New System.Drawing.Size(122, 18)
        Me.Label_MAGICBUFFER_val.TabIndex = 23
        Me.Label_MAGICBUFFER_val.Text = "0,00 B"
        Me.Label_MAGICBUFFER_val.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar_MagicBuffer
        '
        Me.ProgressBar_MagicBuffer.Location = New System.Drawing.Point(8, 277)
        Me.ProgressBar_MagicBuffer.Name = "ProgressBar_MagicBuffer"
        Me.ProgressBar_MagicBuffer.Size = New System.Drawing.Size(314, 14)
        Me.ProgressBar_MagicBuffer.TabIndex = 24
        '
        'GroupBox_LED
        '
        Me.GroupBox_LED.Controls.Add(Me.Label_LED_Checking)
        Me.GroupBox_LED.Controls.Add(Me.Label_LED_SNIFF)
        Me.GroupBox_LED.Controls.Add(Me.Label_LED_Log)
        Me.GroupBox_LED.Controls.Add(Me.Label_LED_Error)
        Me.GroupBox_LED.Controls.Add(Me.Label_Timer_Counter)
        Me.GroupBox_LED.Controls.Add(Me.Label_Timer_Stopwatch)
        Me.GroupBox_LED.Controls.Add(Me.Label_Timer_Speed)
        Me.GroupBox_LED.Controls.Add(Me.Label_Timer_Status)
        Me.GroupBox_LED.Location = New System.Drawing.Point(683, 358)
        Me.GroupBox_LED.Name = "GroupBox_LED"
        Me.GroupBox_LED.Size = New System.Drawing.Size(330, 108)
        Me.GroupBox_LED.TabIndex = 10
        Me.GroupBox_LED.Text = "LED PANEL"
        '
        'Label_Timer_Status
        '
        Me.Label_Timer_Status.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Timer_Status.ImageIndex = 8
        Me.Label_Timer_Status.ImageList = Me.ImageList_LED
        Me.Label_Timer_Status.Location = New System.Drawing.Point(8, 20)
        Me.Label_Timer_Status.Name = "Label_Timer_Status"
        Me.Label_Timer_Status.Size = New System.Drawing.Size(152, 18)
        Me.Label_Timer_Status.TabIndex = 0
        Me.Label_Timer_Status.Text = "Monitor"
        Me.Label_Timer_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Timer_Speed
        '
        Me.Label_Timer_Speed.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Timer_Speed.ImageIndex = 8
        Me.Label_Timer_Speed.ImageList = Me.ImageList_LED
        Me.Label_Timer_Speed.Location = New System.Drawing.Point(8, 40)
        Me.Label_Timer_Speed.Name = "Label_Timer_Speed"
        Me.Label_Timer_Speed.Size = New System.Drawing.Size(152, 18)
        Me.Label_Timer_Speed.TabIndex = 1
        Me.Label_Timer_Speed.Text = "Speed"
        Me.Label_Timer_Speed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Timer_Stopwatch
        '
        Me.Label_Timer_Stopwatch.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Timer_Stopwatch.ImageIndex = 8
        Me.Label_Timer_Stopwatch.ImageList = Me.ImageList_LED
        Me.Label_Timer_Stopwatch.Location = New System.Drawing.Point(8, 60)
        Me.Label_Timer_Stopwatch.Name = "Label_Timer_Stopwatch"
        Me.Label_Timer_Stopwatch.Size = New System.Drawing.Size(152, 18)
        Me.Label_Timer_Stopwatch.TabIndex = 2
        Me.Label_Timer_Stopwatch.Text = "Stopwatch"
        Me.Label_Timer_Stopwatch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Timer_Counter
        '
        Me.Label_Timer_Counter.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_Timer_Counter.ImageIndex = 8
        Me.Label_Timer_Counter.ImageList = Me.ImageList_LED
        Me.Label_Timer_Counter.Location = New System.Drawing.Point(8, 80)
        Me.Label_Timer_Counter.Name = "Label_Timer_Counter"
        Me.Label_Timer_Counter.Size = New System.Drawing.Size(152, 18)
        Me.Label_Timer_Counter.TabIndex = 3
        Me.Label_Timer_Counter.Text = "Counter"
        Me.Label_Timer_Counter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_LED_Error
        '
        Me.Label_LED_Error.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_LED_Error.ImageIndex = 8
        Me.Label_LED_Error.ImageList = Me.ImageList_LED
        Me.Label_LED_Error.Location = New System.Drawing.Point(168, 20)
        Me.Label_LED_Error.Name = "Label_LED_Error"
        Me.Label_LED_Error.Size = New System.Drawing.Size(152, 18)
        Me.Label_LED_Error.TabIndex = 4
        Me.Label_LED_Error.Text = "Error"
        Me.Label_LED_Error.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_LED_Log
        '
        Me.Label_LED_Log.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_LED_Log.ImageIndex = 8
        Me.Label_LED_Log.ImageList = Me.ImageList_LED
        Me.Label_LED_Log.Location = New System.Drawing.Point(168, 40)
        Me.Label_LED_Log.Name = "Label_LED_Log"
        Me.Label_LED_Log.Size = New System.Drawing.Size(152, 18)
        Me.Label_LED_Log.TabIndex = 5
        Me.Label_LED_Log.Text = "LOG"
        Me.Label_LED_Log.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_LED_SNIFF
        '
        Me.Label_LED_SNIFF.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_LED_SNIFF.ImageIndex = 8
        Me.Label_LED_SNIFF.ImageList = Me.ImageList_LED
        Me.Label_LED_SNIFF.Location = New System.Drawing.Point(168, 60)
        Me.Label_LED_SNIFF.Name = "Label_LED_SNIFF"
        Me.Label_LED_SNIFF.Size = New System.Drawing.Size(152, 18)
        Me.Label_LED_SNIFF.TabIndex = 6
        Me.Label_LED_SNIFF.Text = "Sniffer status"
        Me.Label_LED_SNIFF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_LED_Checking
        '
        Me.Label_LED_Checking.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label_LED_Checking.ImageIndex = 8
        Me.Label_LED_Checking.ImageList = Me.ImageList_LED
        Me.Label_LED_Checking.Location = New System.Drawing.Point(168, 80)
        Me.Label_LED_Checking.Name = "Label_LED_Checking"
        Me.Label_LED_Checking.Size = New System.Drawing.Size(152, 18)
        Me.Label_LED_Checking.TabIndex = 7
        Me.Label_LED_Checking.Text = "Check-up"
        Me.Label_LED_Checking.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_CHECKUP
        '
        Me.GroupBox_CHECKUP.Controls.Add(Me.CheckBox_FileList)
        Me.GroupBox_CHECKUP.Controls.Add(Me.CheckBox_VERBOSE)
        Me.GroupBox_CHECKUP.Controls.Add(Me.Button_CHECK)
        Me.GroupBox_CHECKUP.Location = New System.Drawing.Point(683, 470)
        Me.GroupBox_CHECKUP.Name = "GroupBox_CHECKUP"
        Me.GroupBox_CHECKUP.Size = New System.Drawing.Size(330, 80)
        Me.GroupBox_CHECKUP.TabIndex = 11
        Me.GroupBox_CHECKUP.Text = "CHECK-UP"
        '
        'Button_CHECK
        '
        Me.Button_CHECK.Location = New System.Drawing.Point(8, 20)
        Me.Button_CHECK.Name = "Button_CHECK"
        Me.Button_CHECK.Size = New System.Drawing.Size(130, 50)
        Me.Button_CHECK.TabIndex = 0
        Me.Button_CHECK.Text = "Check!"
        Me.Button_CHECK.UseVisualStyleBackColor = True
        '
        'CheckBox_VERBOSE
        '
        Me.CheckBox_VERBOSE.AutoSize = True
        Me.CheckBox_VERBOSE.Location = New System.Drawing.Point(148, 24)
        Me.CheckBox_VERBOSE.Name = "CheckBox_VERBOSE"
        Me.CheckBox_VERBOSE.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox_VERBOSE.TabIndex = 1
        Me.CheckBox_VERBOSE.Text = "Verbose check"
        Me.CheckBox_VERBOSE.UseVisualStyleBackColor = True
        '
        'CheckBox_FileList
        '
        Me.CheckBox_FileList.AutoSize = True
        Me.CheckBox_FileList.Location = New System.Drawing.Point(148, 48)
        Me.CheckBox_FileList.Name = "CheckBox_FileList"
        Me.CheckBox_FileList.Size = New System.Drawing.Size(74, 17)
        Me.CheckBox_FileList.TabIndex = 2
        Me.CheckBox_FileList.Text = "File list"
        Me.CheckBox_FileList.UseVisualStyleBackColor = True
        '
        'GroupBox_DASH
        '
        Me.GroupBox_DASH.Controls.Add(Me.TextBox1)
        Me.GroupBox_DASH.Controls.Add(Me.Button13)
        Me.GroupBox_DASH.Controls.Add(Me.CheckBox_JOB_AUTO)
        Me.GroupBox_DASH.Controls.Add(Me.Button_HIDE)
        Me.GroupBox_DASH.Controls.Add(Me.Panel7)
        Me.GroupBox_DASH.Location = New System.Drawing.Point(683, 554)
        Me.GroupBox_DASH.Name = "GroupBox_DASH"
        Me.GroupBox_DASH.Size = New System.Drawing.Size(330, 140)
        Me.GroupBox_DASH.TabIndex = 12
        Me.GroupBox_DASH.Text = "DASHBOARD"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button_STOP)
        Me.Panel7.Controls.Add(Me.Button_PAUSA)
        Me.Panel7.Controls.Add(Me.Button_START)
        Me.Panel7.Location = New System.Drawing.Point(8, 20)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(314, 56)
        Me.Panel7.TabIndex = 0
        '
        'Button_START
        '
        Me.Button_START.Location = New System.Drawing.Point(0, 0)
        Me.Button_START.Name = "Button_START"
        Me.Button_START.Size = New System.Drawing.Size(100, 56)
        Me.Button_START.TabIndex = 0
        Me.Button_START.Text = "Start"
        Me.Button_START.UseVisualStyleBackColor = True
        '
        'Button_PAUSA
        '
        Me.Button_PAUSA.Enabled = False
        Me.Button_PAUSA.Location = New System.Drawing.Point(107, 0)
        Me.Button_PAUSA.Name = "Button_PAUSA"
        Me.Button_PAUSA.Size = New System.Drawing.Size(100, 56)
        Me.Button_PAUSA.TabIndex = 1
        Me.Button_PAUSA.Text = "Pause"
        Me.Button_PAUSA.UseVisualStyleBackColor = True
        '
        'Button_STOP
        '
        Me.Button_STOP.Enabled = False
        Me.Button_STOP.Location = New System.Drawing.Point(214, 0)
        Me.Button_STOP.Name = "Button_STOP"
        Me.Button_STOP.Size = New System.Drawing.Size(100, 56)
        Me.Button_STOP.TabIndex = 2
        Me.Button_STOP.Text = "Stop"
        Me.Button_STOP.UseVisualStyleBackColor = True
        '
        'Button_HIDE
        '
        Me.Button_HIDE.Location = New System.Drawing.Point(8, 88)
        Me.Button_HIDE.Name = "Button_HIDE"
        Me.Button_HIDE.Size = New System.Drawing.Size(100, 34)
        Me.Button_HIDE.TabIndex = 1
        Me.Button_HIDE.Text = "Mini"
        Me.Button_HIDE.UseVisualStyleBackColor = True
        '
        'CheckBox_JOB_AUTO
        '
        Me.CheckBox_JOB_AUTO.AutoSize = True
        Me.CheckBox_JOB_AUTO.Location = New System.Drawing.Point(120, 96)
        Me.CheckBox_JOB_AUTO.Name = "CheckBox_JOB_AUTO"
        Me.CheckBox_JOB_AUTO.Size = New System.Drawing.Size(74, 17)
        Me.CheckBox_JOB_AUTO.TabIndex = 2
        Me.CheckBox_JOB_AUTO.Text = "AutoStart"
        Me.CheckBox_JOB_AUTO.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(300, 112)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(22, 22)
        Me.Button13.TabIndex = 3
        Me.Button13.Text = "Button13"
        Me.Button13.UseVisualStyleBackColor = True
        Me.Button13.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(270, 112)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(24, 20)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Visible = False
        '
        'GroupBox_LOG
        '
        Me.GroupBox_LOG.Controls.Add(Me.RegistroListBox)
        Me.GroupBox_LOG.Controls.Add(Me.ToolStrip6)
        Me.GroupBox_LOG.Controls.Add(Me.Panel6)
        Me.GroupBox_LOG.Location = New System.Drawing.Point(1017, 54)
        Me.GroupBox_LOG.Name = "GroupBox_LOG"
        Me.GroupBox_LOG.Size = New System.Drawing.Size(320, 640)
        Me.GroupBox_LOG.TabIndex = 13
        Me.GroupBox_LOG.Text = "EVENT LOG"
        '
        'RegistroListBox
        '
        Me.RegistroListBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RegistroListBox.FormattingEnabled = True
        Me.RegistroListBox.HorizontalScrollbar = True
        Me.RegistroListBox.IntegralHeight = False
        Me.RegistroListBox.Location = New System.Drawing.Point(3, 41)
        Me.RegistroListBox.Name = "RegistroListBox"
        Me.RegistroListBox.Size = New System.Drawing.Size(314, 512)
        Me.RegistroListBox.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Controls.Add(Me.CheckBox5)
        Me.Panel6.Controls.Add(Me.CheckBox4)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(3, 553)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(314, 84)
        Me.Panel6.TabIndex = 1
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "Classic style"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(4, 23)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(128, 17)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Text = "Increase font size"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "File size."
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(170, 44)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(140, 18)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "0,00 B"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(4, 66)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(76, 13)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Line number."
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(170, 63)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(140, 18)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "0"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip6
        '
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonVisualizza, Me.ToolStripButtonElimina, Me.ToolStripButton_FileList, Me.ToolStripButton_CleanR})
        Me.ToolStrip6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip6.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(314, 25)
        Me.ToolStrip6.TabIndex = 2
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'ToolStripButtonVisualizza
        '
        Me.ToolStripButtonVisualizza.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonVisualizza.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonVisualizza.Name = "ToolStripButtonVisualizza"
        Me.ToolStripButtonVisualizza.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButtonVisualizza.Text = "View"
        '
        'ToolStripButtonElimina
        '
        Me.ToolStripButtonElimina.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonElimina.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonElimina.Name = "ToolStripButtonElimina"
        Me.ToolStripButtonElimina.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButtonElimina.Text = "Delete"
        '
        'ToolStripButton_FileList
        '
        Me.ToolStripButton_FileList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_FileList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_FileList.Name = "ToolStripButton_FileList"
        Me.ToolStripButton_FileList.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_FileList.Text = "File list"
        '
        'ToolStripButton_CleanR
        '
        Me.ToolStripButton_CleanR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_CleanR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_CleanR.Name = "ToolStripButton_CleanR"
        Me.ToolStripButton_CleanR.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton_CleanR.Text = "Clear"
        '
        'ToolTip_ALL
        '
        '
        'FolderBrowserDialog1
        '
        '
        'OpenFileDialog1
        '
        '
        'SaveFileDialog1
        '
        '
        'Monitor_Status_Timer
        '
        Me.Monitor_Status_Timer.Interval = 1000
        '
        'Status_Timer_Flash
        '
        Me.Status_Timer_Flash.Interval = 500
        '
        'Timer_ContoAllaRovescia
        '
        Me.Timer_ContoAllaRovescia.Interval = 1000
        '
        'Timer_Cronometro
        '
        Me.Timer_Cronometro.Interval = 1000
        '
        'Timer_SpeedCalc
        '
        Me.Timer_SpeedCalc.Interval = 1000
        '
        'Timer_LED_Error
        '
        Me.Timer_LED_Error.Interval = 500
        '
        'Timer_LED_LOG
        '
        Me.Timer_LED_LOG.Interval = 250
        '
        'Timer_LED_Checking
        '
        Me.Timer_LED_Checking.Interval = 500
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
        'ImageList_BulletLED
        '
        Me.ImageList_BulletLED.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_BulletLED.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList_BulletLED.TransparentColor = System.Drawing.Color.Transparent
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 70)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem1.Text = "MoveBot©2020"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem2.Text = "Hide"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem3.Text = "Exit"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "MoveBot©2020"
        Me.NotifyIcon1.Visible = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1342, 720)
        Me.Controls.Add(Me.GroupBox_LOG)
        Me.Controls.Add(Me.GroupBox_DASH)
        Me.Controls.Add(Me.GroupBox_CHECKUP)
        Me.Controls.Add(Me.GroupBox_LED)
        Me.Controls.Add(Me.GroupBox_Status_MONITOR)
        Me.Controls.Add(Me.GroupBox_SNIFF)
        Me.Controls.Add(Me.GroupBox_TIME)
        Me.Controls.Add(Me.GroupBox_DIM_FILT)
        Me.Controls.Add(Me.GroupBox_COMMAND)
        Me.Controls.Add(Me.GroupBox_EXT)
        Me.Controls.Add(Me.GroupBox_FOLDERS)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MoveBOT 2020"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox_FOLDERS.ResumeLayout(False)
        Me.GroupBox_FOLDERS.PerformLayout()
        Me.GroupBox_LOG.ResumeLayout(False)
        Me.GroupBox_LOG.PerformLayout()
        Me.GroupBox_COMMAND.ResumeLayout(False)
        Me.GroupBox_COMMAND.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.GroupBox_SNIFF.ResumeLayout(False)
        Me.GroupBox_SNIFF.PerformLayout()
        Me.GroupBox_DIM_FILT.ResumeLayout(False)
        Me.GroupBox_DIM_FILT.PerformLayout()
        CType(Me.NumericUpDown_SUP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_INF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_TIME.ResumeLayout(False)
        Me.GroupBox_TIME.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.NumericUpDown_TEMPO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox_DASH.ResumeLayout(False)
        Me.GroupBox_DASH.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.GroupBox_Status_MONITOR.ResumeLayout(False)
        Me.GroupBox_Status_MONITOR.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.GroupBox_CHECKUP.ResumeLayout(False)
        Me.GroupBox_CHECKUP.PerformLayout()
        Me.GroupBox_LED.ResumeLayout(False)
        Me.GroupBox_LED.PerformLayout()
        CType(Me.PictureBox_EnableFolders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_EnableCommand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_EnableSniffer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_EnableDIM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_EnableTimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.PictureBox_EnableEXT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_EXT.ResumeLayout(False)
        Me.GroupBox_EXT.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents AzioniToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents ToolTip_ALL As ToolTip
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents ListBox_Folders As ListBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Cartella_Dest_Label As Label
    Friend WithEvents GroupBox_FOLDERS As GroupBox
    Friend WithEvents Monitor_Status_Timer As Timer
    Friend WithEvents GroupBox_LOG As GroupBox
    Friend WithEvents RegistroListBox As ListBox
    Friend WithEvents ToolStripLabel_JOB As ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripButton_SaveJobCust As ToolStripButton
    Friend WithEvents ToolStripButton_SAVEj As ToolStripButton
    Friend WithEvents ToolStripButton_OpenJobCust As ToolStripButton
    Friend WithEvents Label_DOWN_Orologio As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents DownBar_TR As ToolStripStatusLabel
    Friend WithEvents Label_DOWN_RAM As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents Dest_Disk_Label As ToolStripStatusLabel
    Friend WithEvents Disk_Space_Free_Label As ToolStripStatusLabel
    Friend WithEvents DownBar_Status_ico As ToolStripStatusLabel
    Friend WithEvents FileN_Laberl As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents GroupBox_COMMAND As GroupBox
    Friend WithEvents RadioButton_ESEGUI As RadioButton
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label_EXE As Label
    Friend WithEvents ToolStrip3 As ToolStrip
    Friend WithEvents ToolStripButton_LOAD As ToolStripButton
    Friend WithEvents ToolStripButton_TRY As ToolStripButton
    Friend WithEvents ToolStripButton_SHOW As ToolStripButton
    Friend WithEvents RadioButton_COPIA As RadioButton
    Friend WithEvents RadioButton_CESTINA As RadioButton
    Friend WithEvents RadioButton_ELIMINA As RadioButton
    Friend WithEvents RadioButton_TAGLIA As RadioButton
    Friend WithEvents GroupBox_SNIFF As GroupBox
    Friend WithEvents GroupBox_DIM_FILT As GroupBox
    Friend WithEvents CheckBox_SNIFFER As CheckBox
    Friend WithEvents ComboBox_SUP As ComboBox
    Friend WithEvents NumericUpDown_SUP As NumericUpDown
    Friend WithEvents RadioButton_TRA As RadioButton
    Friend WithEvents RadioButton_INF As RadioButton
    Friend WithEvents RadioButton_SUP As RadioButton
    Friend WithEvents RadioButton_ALL_dim As RadioButton
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents ComboBox_INF As ComboBox
    Friend WithEvents NumericUpDown_INF As NumericUpDown
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ToolStripButton_RESETj As ToolStripButton
    Friend WithEvents GroupBox_TIME As GroupBox
    Friend WithEvents RadioButton_DMODE As RadioButton
    Friend WithEvents Panel5 As Panel
    Friend WithEvents GG_RadioButton As RadioButton
    Friend WithEvents HH_RadioButton As RadioButton
    Friend WithEvents MM_RadioButton As RadioButton
    Friend WithEvents Label11 As Label
    Friend WithEvents NumericUpDown_TEMPO As NumericUpDown
    Friend WithEvents Panel4 As Panel
    Friend WithEvents DateTimePicker_DATA As DateTimePicker
    Friend WithEvents DateTimePicker_ORARIO As DateTimePicker
    Friend WithEvents All_Days_RadioButton As RadioButton
    Friend WithEvents Data_RadioButton As RadioButton
    Friend WithEvents GroupBox_DASH As GroupBox
    Friend WithEvents Button_CHECK As Button
    Friend WithEvents Button_PAUSA As Button
    Friend WithEvents Button_STOP As Button
    Friend WithEvents Button_START As Button
    Friend WithEvents RadioButton_TMODE As RadioButton
    Friend WithEvents Button13 As Button
    Friend WithEvents ToolStripButton_LOADj As ToolStripButton
    Friend WithEvents ToolStrip4 As ToolStrip
    Friend WithEvents ToolStripButton_ADD As ToolStripButton
    Friend WithEvents ToolStripButton_REMOVE As ToolStripButton
    Friend WithEvents ToolStripButton_OPEN As ToolStripButton
    Friend WithEvents ToolStripButton_RemALL As ToolStripButton
    Friend WithEvents ToolStrip5 As ToolStrip
    Friend WithEvents ToolStripButton13 As ToolStripButton
    Friend WithEvents ToolStripButton14 As ToolStripButton
    Friend WithEvents GroupBox_Status_MONITOR As GroupBox
    Friend WithEvents Label19 As Label
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents Label17 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label16 As Label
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
    Friend WithEvents Label_Mon_Cycle As Label
    Friend WithEvents Label_MON_Ciclo As Label
    Friend WithEvents Timer_LED_Error As Timer
    Friend WithEvents AggiornamentiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PutiInTraybarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ResetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpzioniToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LinguaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AvviaConWindowsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AvviaInTrayBarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ResetToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ItalianoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FrançaisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeutschToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EspañolToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PortuguêsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents РусскийToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AltaVisibilitàToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PowerMoveBOTToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InfomazioniToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CheckBox_OVERWRITE As CheckBox
    Friend WithEvents AcquistaPotenziamentiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InserisciCodiciDiSbloccoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents MoveBOTToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MiniGuidaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PaginaWebToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FacebookToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AutoKILL_ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel6 As Panel
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents ToolStrip6 As ToolStrip
    Friend WithEvents ToolStripButtonVisualizza As ToolStripButton
    Friend WithEvents ToolStripButtonElimina As ToolStripButton
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents SitiWebToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MeldalinBlogToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IngWelrerelPrivilorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FreeIconToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CheckUpdateShowToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CheckBox_VERBOSE As CheckBox
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents ToolStripButton_RESET As ToolStripButton
    Friend WithEvents ApplicaESalvaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents Label_SNIFFER_D_old As Label
    Friend WithEvents Label_SNIFFER_N_old As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label_SNIFFER_D_now As Label
    Friend WithEvents Label_SNIFFER_N_now As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Timer_ContoAllaRovescia As Timer
    Friend WithEvents Timer_Cronometro As Timer
    Friend WithEvents Label5 As Label
    Friend WithEvents ProgressBar_MagicBuffer As ProgressBar
    Friend WithEvents Label_MAGICBUFFER_val As Label
    Friend WithEvents Timer_SpeedCalc As Timer
    Friend WithEvents GroupBox_CHECKUP As GroupBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label_Mon_Average_Speed As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label_Timer_Counter As Label
    Friend WithEvents ImageList_LED As ImageList
    Friend WithEvents Label_Timer_Stopwatch As Label
    Friend WithEvents Label_Timer_Speed As Label
    Friend WithEvents Label_Timer_Status As Label
    Friend WithEvents ImageList_BulletLED As ImageList
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents GroupBox_LED As GroupBox
    Friend WithEvents Label_LED_SNIFF As Label
    Friend WithEvents Label_LED_Error As Label
    Friend WithEvents Label_LED_Log As Label
    Friend WithEvents Timer_LED_LOG As Timer
    Friend WithEvents CheckBox_Instant_Command As CheckBox
    Friend WithEvents Status_Timer_Flash As Timer
    Friend WithEvents ToolStripButton_FileList As ToolStripButton
    Friend WithEvents CheckBox_FileList As CheckBox
    Friend WithEvents ToolStripButton_CleanR As ToolStripButton
    Friend WithEvents ToolStripButton_Show_curr As ToolStripButton
    Friend WithEvents MostraOPZToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label_Mon_DimFileCurr As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label_LED_Checking As Label
    Friend WithEvents Timer_LED_Checking As Timer
    Friend WithEvents Label12 As Label
    Friend WithEvents PictureBox_EnableFolders As PictureBox
    Friend WithEvents PictureBox_EnableCommand As PictureBox
    Friend WithEvents PictureBox_EnableSniffer As PictureBox
    Friend WithEvents PictureBox_EnableDIM As PictureBox
    Friend WithEvents PictureBox_EnableTimer As PictureBox
    Friend WithEvents SbloccaLingueToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SbloccaAutoKillLOGToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripButton_UnLock As ToolStripButton
    Friend WithEvents Panel7 As Panel
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents RadioButton_ALL_file As RadioButton
    Friend WithEvents RadioButton_COMMON As RadioButton
    Friend WithEvents SF_frequenti As CheckBox
    Friend WithEvents SF_temp As CheckBox
    Friend WithEvents SF_cd_dvd As CheckBox
    Friend WithEvents SF_exe_sys As CheckBox
    Friend WithEvents SF_compressi As CheckBox
    Friend WithEvents SF_backup As CheckBox
    Friend WithEvents SF_documenti As CheckBox
    Friend WithEvents SF_immagini As CheckBox
    Friend WithEvents SF_video As CheckBox
    Friend WithEvents SF_audio As CheckBox
    Friend WithEvents RadioButton_CUSTOM As RadioButton
    Friend WithEvents TextBox_EXTs As TextBox
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents ToolStripButton_load_EXT As ToolStripButton
    Friend WithEvents ToolStripButton_save_EXT As ToolStripButton
    Friend WithEvents ToolStripButton_clean_EXT As ToolStripButton
    Friend WithEvents PictureBox_EnableEXT As PictureBox
    Friend WithEvents GroupBox_EXT As GroupBox
    Friend WithEvents Button_HIDE As Button
    Friend WithEvents CheckBox_JOB_AUTO As CheckBox
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LicenzaToolStripMenuItem As ToolStripSeparator
    Friend WithEvents LicenzaDusoToolStripMenuItem As ToolStripMenuItem
End Class
