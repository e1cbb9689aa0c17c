' Runs the selected file job and switches the main form's controls around it. THE_RUNNER rebuilds
' the destination list and then walks STATUS_File_Origine in order. It pairs each source with the
' destination at the same index and acts according to JOB_Comando_Da_Eseguire, while updating the
' shared STATUS_, MONITOR_ and PROGRESS_BAR_ values and the speed measurement. Between files it
' checks STATUS_JOB_is_STOPPED, and on a stop it uses JOB_STARTED_PANEL_ACTIVED to give the
' controls back. ALL_PANEL_OnOFF flips a fixed set of form controls at once, and ERROR_DECODE
' turns a code string into the sum of its character codes.
Partial Module Commons
#Region "~~~ COMMON VARIABLES ~~~"
    '~~~~~~~~~~~~~~~~~~~ SETTINGS JOB ~~~~~~~~~~~~~~~~~~~

    '~~~~~~~~~~~~~~~~~~~ TEXT STRUTTURALI ~~~~~~~~~~~~~~~~~~~

    '~~~~~~~~~~~~~~~~~~~~~~~~ PROGRESS BAR JOBBO ~~~~~~~~~~~~~~~~~~~~~~~~

#End Region

#Region "~~~ Runner ~~~"

    Public Function THE_RUNNER() As Long
        '~~~~~~~~~~~~~~~~~~~ CHI SONO ~~~~~~~~~~~~~~~~~~~
        Dim st As New System.Diagnostics.StackTrace
        Dim DOVE_SONO As String
        ' Frame 0 is this method, so the tag is the reflected type with every dot turned into
        ' "->", then the method name, all in braces; a type A.Commons gives
        ' {A->Commons->THE_RUNNER}.
        DOVE_SONO = "{" & Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->", 1) &
                    "->" & st.GetFrame(0).GetMethod().Name & "}"
        SUBROUTINE(DOVE_SONO)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

        Progresso_Totale(0, 1)

        Dim File_di_ORIGINE_Size As Long = 0
        Dim File_di_DEST_Size As Long = 0
        Dim I As Long = 0

        'aggiorno la lista destinazione per verificare come riempirla
        THE_LIST_DEST_CREATOR()
        MONITOR_Dim_File = "0,00 B"
        MONITOR_Num_File = "0"
        Dim Sovrascrizione_CFG As Boolean = False
        ' Only an option value of exactly 1 turns overwriting on; any other value leaves it off.
        If OPZ_Sovrascrittura = 1 Then
            Sovrascrizione_CFG = True
        Else
            Sovrascrizione_CFG = False
        End If
        ' The byte counters start from zero on each run, and the bar total is the sources' overall
        ' size held in STATUS_D_File_Origine.
        STATUS_Byte_Elab_CORRENTI = 0
        STATUS_Byte_Elab_TEMP = 0
        STATUS_Byte_Elab_TOTALI = 0
        PROGRESS_BAR_T_DIM_TOTALE = STATUS_D_File_Origine

        SPEED_CALCULATION_START()

        '---------------->  CONTROLLO RADIO BUTTON ED ESECUZIONE
        Dim Job_Title_with_Radio_Button As String = ""
        ' The job code picks the radio button caption for the log line; an unknown code leaves the
        ' caption empty.
        Select Case JOB_Comando_Da_Eseguire
            Case "COP"
                Job_Title_with_Radio_Button = Main.RadioButton_COPIA.Text
            Case "MOV"
                Job_Title_with_Radio_Button = Main.RadioButton_TAGLIA.Text
            Case "CES"
                Job_Title_with_Radio_Button = Main.RadioButton_CESTINA.Text
            Case "ELI"
                Job_Title_with_Radio_Button = Main.RadioButton_ELIMINA.Text
            Case "ESE"
                Job_Title_with_Radio_Button = Main.RadioButton_ESEGUI.Text
        End Select
        WRITE(Main.GroupBox_COMMAND.Text & " -> " & Job_Title_with_Radio_Button)


        Try
            For Each FILINO As String In STATUS_File_Origine
                'STOPOSO
                If STATUS_JOB_is_STOPPED = True Then
                    ' The stop flag is read before each file, so a stop takes effect between files
                    ' and never in the middle of one.
                    WRITE("Stop the subroutine > " & DOVE_SONO)
                    JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                    ' A stop returns 99999 instead of the file count and re-enables the panels and
                    ' the Start and Check buttons; the speed measurement stops as at the end.
                    SPEED_CALCULATION_STOP()
                    Return 99999
                End If

                ' FileLen reads the size before the command runs; a missing or unreadable source
                ' throws here and ends the whole loop in the Catch.
                Dim File_di_ORIGINE_Size_CORR As Long = FileLen(FILINO)
                STATUS_FILE_CURR = FILINO
                STATUS_DIMFILE_CURR = File_di_ORIGINE_Size_CORR
                File_di_ORIGINE_Size = File_di_ORIGINE_Size + File_di_ORIGINE_Size_CORR

                ' Each of the four codes below adds the call's return value to File_di_DEST_Size,
                ' which feeds the byte monitor and the current bar.
                If JOB_Comando_Da_Eseguire = "COP" Then File_di_DEST_Size = File_di_DEST_Size +
                                    FILE_COPY(FILINO, STATUS_File_Destinazione(I), Sovrascrizione_CFG, 1, False)
                If JOB_Comando_Da_Eseguire = "MOV" Then File_di_DEST_Size = File_di_DEST_Size +
                                    FILE_CUT(FILINO, STATUS_File_Destinazione(I), Sovrascrizione_CFG, 1, False)
                If JOB_Comando_Da_Eseguire = "CES" Then File_di_DEST_Size = File_di_DEST_Size +
                                    FILE_RECICLE(FILINO)
                If JOB_Comando_Da_Eseguire = "ELI" Then File_di_DEST_Size = File_di_DEST_Size +
                                    FILE_KILL(FILINO)
                I = I + 1
                MONITOR_Dim_File = BYTE_Converter(File_di_DEST_Size, 2) & "/" & BYTE_Converter(STATUS_D_File_Origine, 2)
                MONITOR_Num_File = I.ToString & "/" & STATUS_N_File_Origine.ToString
                STATUS_Byte_Elab_TOTALI = File_di_DEST_Size
                PROGRESS_BAR_T_DIM_CORRENTE = File_di_DEST_Size
                ' The overall bar after each file: the sources' bytes handled so far, kept files included.
                Progresso_Totale(File_di_ORIGINE_Size, PROGRESS_BAR_T_DIM_TOTALE)
                ' Lets the form process pending events after each file while the loop holds the UI
                ' thread.
                Application.DoEvents()
            Next FILINO
        Catch ex As Exception
            SPEED_CALCULATION_STOP()
            ' After an error the loop is abandoned and the error is shown and logged with the job
            ' code. Execution then falls through, so the function returns I, the number of files
            ' finished before the failure.
            MSGBOX_SHOW_ERROR(ex, DOVE_SONO, Err.Number, True)
            WRITE(" (!) <" & JOB_Comando_Da_Eseguire & "> - " & Err.Description & " - " & Err.Number)
        End Try

        SPEED_CALCULATION_STOP()

        Return I
    End Function

#End Region

#Region "~~~~~~~~~~~~~~~~~~~~~~~ PANELLI ~~~~~~~~~~~~~~~~~~~~~~~"
    ''' <summary>
    ''' Turn_ON enables or disables the same twelve controls together, from the menu and toolbar
    ''' down to the log list.
    ''' </summary>
    Public Sub ALL_PANEL_OnOFF(Turn_ON As Boolean)
        If Turn_ON = True Then
            Main.MenuStrip1.Enabled = True
            Main.ToolStrip1.Enabled = True
            Main.GroupBox_FOLDERS.Enabled = True
            Main.GroupBox_COMMAND.Enabled = True
            Main.GroupBox_EXT.Enabled = True
            Main.GroupBox_DIM_FILT.Enabled = True
            Main.GroupBox_CHECKUP.Enabled = True
            Main.GroupBox_TIME.Enabled = True
            Main.GroupBox_SNIFF.Enabled = True
            Main.GroupBox_DASH.Enabled = True
            Main.Panel6.Enabled = True
            Main.RegistroListBox.Enabled = True
        Else
            Main.RegistroListBox.Enabled = False
            Main.MenuStrip1.Enabled = False
            Main.ToolStrip1.Enabled = False
            Main.GroupBox_FOLDERS.Enabled = False
            Main.GroupBox_COMMAND.Enabled = False
            Main.GroupBox_EXT.Enabled = False
            Main.GroupBox_DIM_FILT.Enabled = False
            Main.GroupBox_CHECKUP.Enabled = False
            Main.GroupBox_TIME.Enabled = False
            Main.GroupBox_SNIFF.Enabled = False
            Main.GroupBox_DASH.Enabled = False
            Main.Panel6.Enabled = False
        End If
    End Sub

#End Region

#Region "~~~~~~~~~~~~~~~~~~~~~~~~ JOB STARTED ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~"
    ''' <summary>
    ''' Start, Stop and Pause take their flags directly. Panel_On_Off then enables or disables the
    ''' option groups, menus, toolbars and the form's control box as a block, and only turning them
    ''' on also clears STATUS_is_CHECKING.
    ''' </summary>
    Public Sub JOB_STARTED_PANEL_ACTIVED(Panel_On_Off As Boolean, Button_Start As Boolean, Button_Stop As Boolean, Button_Pause As Boolean, Button_Check As Boolean)
        Main.Button_START.Enabled = Button_Start
        Main.Button_STOP.Enabled = Button_Stop
        Main.Button_PAUSA.Enabled = Button_Pause
        '~~~~~~~~~~~~~~~~~ refreshh
        If Panel_On_Off Then
            STATUS_is_CHECKING = False
            Main.ToolStrip1.Enabled = True
            Main.AzioniToolStripMenuItem.Enabled = True
            Main.OpzioniToolStripMenuItem.Enabled = True
            Main.PowerMoveBOTToolStripMenuItem.Enabled = True
            Main.ToolStrip6.Enabled = True
            Main.ControlBox = True
            Main.CheckBox_JOB_AUTO.Enabled = True
            Main.PictureBox_EnableFolders.Enabled = True
            Main.PictureBox_EnableCommand.Enabled = True
            Main.PictureBox_EnableEXT.Enabled = True
            Main.PictureBox_EnableDIM.Enabled = True
            Main.PictureBox_EnableTimer.Enabled = True
            Main.PictureBox_EnableSniffer.Enabled = True
            Main.GroupBox_FOLDERS.Enabled = True
            Main.GroupBox_EXT.Enabled = True
            Main.GroupBox3.Enabled = True
            Main.GroupBox4.Enabled = True
            Main.GroupBox_COMMAND.Enabled = True
            Main.CheckBox_SNIFFER.Enabled = True
            Main.GroupBox_DIM_FILT.Enabled = True
            Main.GroupBox_TIME.Enabled = True
            Main.GroupBox_CHECKUP.Enabled = True
            Main.CheckBox_VERBOSE.Enabled = True
        Else
            Main.ToolStrip1.Enabled = False
            Main.AzioniToolStripMenuItem.Enabled = False
            Main.OpzioniToolStripMenuItem.Enabled = False
            Main.PowerMoveBOTToolStripMenuItem.Enabled = False
            Main.ToolStrip6.Enabled = False
            Main.ControlBox = False
            Main.CheckBox_JOB_AUTO.Enabled = False
            Main.PictureBox_EnableFolders.Enabled = False
            Main.PictureBox_EnableCommand.Enabled = False
            Main.PictureBox_EnableEXT.Enabled = False
            Main.PictureBox_EnableDIM.Enabled = False
            Main.PictureBox_EnableTimer.Enabled = False
            Main.PictureBox_EnableSniffer.Enabled = False
            Main.GroupBox_FOLDERS.Enabled = False
            Main.GroupBox_EXT.Enabled = False
            Main.GroupBox3.Enabled = False
            Main.GroupBox4.Enabled = False
            Main.GroupBox_COMMAND.Enabled = False
            Main.CheckBox_SNIFFER.Enabled = False
            Main.GroupBox_DIM_FILT.Enabled = False
            Main.GroupBox_TIME.Enabled = False
            Main.GroupBox_CHECKUP.Enabled = False
            Main.CheckBox_VERBOSE.Enabled = False
        End If
    End Sub
#End Region

#Region "~~~~~~~~~~~~~~~~~~~~~~~~~ Decode Error Codes ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~"

    ''' <summary>
    ''' Sums the Asc character codes over the string, so "AB" gives 65 + 66 = 131, an empty string
    ''' gives 0, and reordered characters give the same value. With Verboso, which defaults to True,
    ''' the sum is also logged.
    ''' </summary>
    Public Function ERROR_DECODE(ByVal Error_Code As String, Optional Verboso As Boolean = True) As Integer
        Dim Error_Decode_Value As Integer = 0

        For Each a As Char In Error_Code.ToCharArray()
            Error_Decode_Value = Error_Decode_Value + Microsoft.VisualBasic.Asc(a)
        Next
        If Verboso Then WRITE(Error_Decode_Value)
        Return Error_Decode_Value
    End Function

#End Region

End Module
