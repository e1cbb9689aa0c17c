''' <summary>
''' A small status panel that mirrors the Main form's monitor display while Main is hidden. On load
''' it calls TRADUCI_TRAYICON, sets a cursor built from a resource, docks itself in the primary
''' screen's bottom-right corner, and copies captions from Main once. Timer1 then polls Main on each
''' tick for live counters, progress bars, LED icons and checkbox states. The panel never pushes
''' values back to Main. Its buttons close it and then either call PUT_IN_TRAYBAR, restore Main, or
''' call EXIT_FROM_MOVEBOT.
''' </summary>
Public Class MiniMonitorForm

    Private Sub MiniMonitorForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TRADUCI_TRAYICON()

        Dim CursorVerde As New Cursor(New IO.MemoryStream(My.Resources.green))
        If CursorVerde IsNot Nothing Then ' Controllo di integrità
            Cursor = CursorVerde
        Else
            Cursor = Cursors.Default    ' Ripristino cursore predefinito
        End If

        ' Anchors the panel's bottom-right corner at the working area's, e.g. a 1920x1040 area at
        ' 0,40 (taskbar on top) and this 466x306 form give 1454,774.
        Dim myPoint As New Point(Screen.PrimaryScreen.WorkingArea.Right, Screen.PrimaryScreen.WorkingArea.Bottom)
        myPoint.Offset(-Width, -Height)
        Location = myPoint


        ' These captions are copied only once, so a change on Main while the panel is open shows
        ' up only after it is reopened. Label7 and Label8 are the exception, because the tick
        ' refreshes them too.
        Label5.Text = Main.Label4.Text
        Label6.Text = Main.Label6.Text
        Label10.Text = Main.Label10.Text
        Label13.Text = Main.Label13.Text
        Label_MON_Ciclo.Text = Main.Label_MON_Ciclo.Text
        Label15.Text = Main.Label15.Text
        Label12.Text = Main.Label12.Text
        Label17.Text = Main.Label17.Text
        Label16.Text = Main.Label16.Text
        Label_Timer_Status.Text = Main.Label_Timer_Status.Text
        Label_Timer_Speed.Text = Main.Label_Timer_Speed.Text
        Label_LED_SNIFF.Text = Main.Label_LED_SNIFF.Text
        Label_LED_Checking.Text = Main.Label_LED_Checking.Text
        Label_Timer_Stopwatch.Text = Main.Label_Timer_Stopwatch.Text
        Label_Timer_Counter.Text = Main.Label_Timer_Counter.Text
        Label_LED_Log.Text = Main.Label_LED_Log.Text
        Label_LED_Error.Text = Main.Label_LED_Error.Text
        Label7.Text = Main.Label19.Text
        Label8.Text = Main.Label18.Text
        Label9.Text = Main.CheckBox_OVERWRITE.Text
        Label11.Text = Main.CheckBox_Instant_Command.Text
    End Sub


    ''' <summary>
    ''' Values are pulled by polling rather than pushed by Main, so the panel can lag Main by up to
    ''' one timer interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Label3.Text = Main.Label_Mon_Next_Start.Text
        Label_Mon_Time_Passed.Text = Main.Label_Mon_Time_Passed.Text
        Label_Mon_Num_File.Text = Main.Label_Mon_Num_File.Text
        Label_Mon_Dim_File.Text = Main.Label_Mon_Dim_File.Text
        Label_Mon_Cycle.Text = Main.Label_Mon_Cycle.Text
        Label_Mon_Speed.Text = Main.Label_Mon_Speed.Text
        Label_Mon_DimFileCurr.Text = Main.Label_Mon_DimFileCurr.Text
        Label1.Text = STATUS_FILE_CURR
        ' Setting Value throws if Main's value falls outside this bar's Minimum to Maximum, so
        ' both bars must keep the same range as Main's.
        ProgressBar1.Value = Main.ProgressBar1.Value
        ProgressBar2.Value = Main.ProgressBar2.Value
        ' Only the index is copied, so the same icon appears only if this label's image list holds
        ' it at the same position as Main's.
        Label_Timer_Status.ImageIndex = Main.Label_Timer_Status.ImageIndex
        Label_Timer_Speed.ImageIndex = Main.Label_Timer_Speed.ImageIndex
        Label_LED_SNIFF.ImageIndex = Main.Label_LED_SNIFF.ImageIndex
        Label_LED_Checking.ImageIndex = Main.Label_LED_Checking.ImageIndex
        Label_Timer_Stopwatch.ImageIndex = Main.Label_Timer_Stopwatch.ImageIndex
        Label_Timer_Counter.ImageIndex = Main.Label_Timer_Counter.ImageIndex
        Label_LED_Log.ImageIndex = Main.Label_LED_Log.ImageIndex
        Label_LED_Error.ImageIndex = Main.Label_LED_Error.ImageIndex
        Label7.Text = Main.Label19.Text
        Label8.Text = Main.Label18.Text
        ' The title is lowercased and given a colon before FirstCharToUpper runs, so a title of
        ' "ABC" becomes "abc:".
        Label14.Text = FirstCharToUpper((Main.GroupBox_COMMAND.Text & ":").ToLower)
        Label18.Text = ESPLICITAZIONE_COMANDO_ATTUALE()
        ' Checkbox states show as icons, with index 1 when checked and 8 when not.
        If Main.CheckBox_OVERWRITE.Checked = True Then Label9.ImageIndex = 1 Else Label9.ImageIndex = 8
        If Main.CheckBox_Instant_Command.Checked = True Then Label11.ImageIndex = 1 Else Label11.ImageIndex = 8

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Close raises FormClosed, which disposes the cursor, before PUT_IN_TRAYBAR runs.
        Me.Close()
        PUT_IN_TRAYBAR(1, 1)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        ' Main is made visible and given back its taskbar entry, so it can be found again after
        ' this panel closes.
        Main.WindowState = FormWindowState.Normal
        Main.ShowInTaskbar = True
        Main.TopLevel = True
        Main.Visible = True
        Main.Refresh()
        Main.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        EXIT_FROM_MOVEBOT("")
    End Sub

    ' The cursor made at each load goes with the window.
    Private Sub MiniMonitorForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Cursor.Dispose()
    End Sub


End Class
