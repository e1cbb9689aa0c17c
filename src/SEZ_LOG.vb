''' <summary>
''' The event log: each line goes to Main.RegistroListBox and is appended to the file Log_Path.
''' It is a Module so that a bare WRITE, LINE or SUBROUTINE binds here and not to
''' Microsoft.VisualBasic.FileSystem.Write.
''' </summary>
Module SEZ_LOG

    ''' <summary>
    ''' Writes one line. Past MaxNLLog lines the window starts over; past MaxMBLog bytes the file is
    ''' deleted when OPZ_Log_AutoKill is 1.
    ''' </summary>
    Sub WRITE(ByVal Testo As String)
        If Global_Rows_Counter >= MaxNLLog Then
            Main.RegistroListBox.Items.Clear()
            Global_Rows_Counter = 0
        End If
        Main.RegistroListBox.Items.Add(Testo)
        Main.RegistroListBox.TopIndex = Main.RegistroListBox.Items.Count - 1
        Global_Rows_Counter += 1

        FileOpen(170, Log_Path, OpenMode.Append)
        PrintLine(170, Testo)
        FileClose(170)
        STATUS_LOG_FileLen = FileLen(Log_Path)
        If STATUS_LOG_FileLen > MaxMBLog And OPZ_Log_AutoKill = 1 Then
            Kill(Log_Path)
            STATUS_LOG_FileLen = 0
        End If

        Main.Label25.Text = BYTE_Converter(STATUS_LOG_FileLen, 2)
        Main.Label27.Text = Global_Rows_Counter.ToString
        Main.Timer_LED_LOG.Enabled = True
    End Sub

    ''' <summary>
    ''' A rule of Quanti characters C; the callers pass 0 as the last argument.
    ''' </summary>
    Sub LINE(ByVal C As Char, ByVal Quanti As Integer, ByVal n As Integer)
        WRITE(New String(C, Quanti))
    End Sub

    ''' <summary>
    ''' Announces a routine by its {Namespace->Class->Method} tag. The callers decide whether to
    ''' call it (their Verboso arguments); SEZ_LIC passes True as a second argument.
    ''' </summary>
    Sub SUBROUTINE(ByVal Nome As String, Optional ByVal Sempre As Boolean = False)
        WRITE(Nome)
    End Sub

End Module
