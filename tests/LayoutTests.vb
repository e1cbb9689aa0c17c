''' <summary>
''' The main window's layout (Main.InitializeComponent): every control the translation routines name
''' exists, and after translating into each of the seven languages no control sticks out of its
''' container.
''' </summary>
Public Class LayoutTests
    <Fact>
    Public Sub Window_is_translated_in_the_seven_languages_and_nothing_sticks_out()
        Dim f As Main = MoveBOT_2020.My.MyProject.Forms.Main
        Dim lingua As Byte = MoveBOT_2020.Commons.OPZ_Linguaggio
        Try
            For l As Byte = 0 To 6
                MoveBOT_2020.Commons.OPZ_Linguaggio = l
                MoveBOT_2020.Commons.TRADUCI_TUTTO()
                For Each c As Control In f.Controls
                    AssertInside(c, l)
                Next
                ' Each common group of extensions has a label of its own.
                Dim gruppi As String() = {f.SF_audio.Text, f.SF_backup.Text, f.SF_cd_dvd.Text, f.SF_compressi.Text, f.SF_documenti.Text, f.SF_exe_sys.Text, f.SF_frequenti.Text, f.SF_immagini.Text, f.SF_temp.Text, f.SF_video.Text}
                Assert.Equal(gruppi.Length, gruppi.Distinct().Count())
            Next
            Assert.Equal("ЖУРНАЛ СОБЫТИЙ", f.GroupBox_LOG.Text)
            Assert.True(f.Width <= 1366 AndAlso f.Height <= 768)
        Finally
            MoveBOT_2020.Commons.OPZ_Linguaggio = lingua
            MoveBOT_2020.Commons.TRADUCI_TUTTO()
        End Try
    End Sub

    Private Shared Sub AssertInside(c As Control, lingua As Byte)
        Dim area As System.Drawing.Rectangle = c.Parent.ClientRectangle
        Assert.True(area.Contains(c.Bounds), lingua & ": " & c.Name & " " & c.Bounds.ToString & " outside " & c.Parent.Name & " " & area.ToString)
        ' Only the designer's containers: a ListBox or a NumericUpDown has parts of its own.
        If TypeOf c Is GroupBox OrElse TypeOf c Is Panel Then
            For Each k As Control In c.Controls
                AssertInside(k, lingua)
            Next
        End If
    End Sub
End Class
