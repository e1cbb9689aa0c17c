''' <summary>
''' SEZ_LOG.WRITE: each line reaches the log window and mvbt.log; past MaxNLLog lines the window
''' starts over, past MaxMBLog bytes the file is deleted when the auto-delete option is on.
''' </summary>
Public Class LogTests

    Private ReadOnly m As Main = MoveBOT_2020.My.MyProject.Forms.Main

    <Fact>
    Public Sub Write_reaches_the_window_and_the_file()
        Dim riga As String = "log " & Guid.NewGuid().ToString("N")
        SEZ_LOG.WRITE(riga)
        Assert.Equal(riga, m.RegistroListBox.Items(m.RegistroListBox.Items.Count - 1))
        Assert.Contains(riga, File.ReadAllText(Log_Path))
        Assert.Equal(Global_Rows_Counter.ToString, m.Label27.Text)
    End Sub

    <Fact>
    Public Sub Window_starts_over_past_4096_lines_and_file_goes_past_8_MB_with_auto_delete()
        Dim autoKill As Byte = OPZ_Log_AutoKill
        Try
            Global_Rows_Counter = MaxNLLog
            SEZ_LOG.WRITE("first line again")
            Assert.Equal(1, m.RegistroListBox.Items.Count)

            File.WriteAllBytes(Log_Path, New Byte(CInt(MaxMBLog)) {})
            OPZ_Log_AutoKill = 0
            SEZ_LOG.WRITE("kept")
            Assert.True(File.Exists(Log_Path))
            OPZ_Log_AutoKill = 1
            SEZ_LOG.WRITE("deleted")
            Assert.False(File.Exists(Log_Path))
        Finally
            OPZ_Log_AutoKill = autoKill
        End Try
    End Sub

End Class
