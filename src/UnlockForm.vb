' Runs an unlock dialog that, on load, clears the LED labels, reads or creates the activator file
' at CODEXPATHFILE, and shows GET_UIC(True) in TextBox1. When that file is missing, LOAD_ACTIVATOR
' calls SAVE_ACTIVATOR to write it and returns; otherwise it reads two lines from it. Both
' activator fields always display "DEMO VERSION". Button1 lights the LEDs, shows a localized
' acceptance message and reveals Button2, which closes the form and then calls CODE_VALIDATOR.
' Closing by any route clears TopMost and re-enables the panels with ALL_PANEL_OnOFF(True).
Imports System.ComponentModel

Public Class UnlockForm
    Public CODE_BIT As String = "00000000000"
    ''' <summary>
    ''' Upper bound 63 gives 64 bytes.
    ''' </summary>
    Public Car_Amm(63) As Byte

    Private Sub UnlockForm_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        TopMost = False
        ALL_PANEL_OnOFF(True)
    End Sub

    ''' <summary>
    ''' Sets LEDs 1 to 10 to the given image index, 0 by default; LabelMvbTLED11 is not touched
    ''' here.
    ''' </summary>
    Public Sub RESET_LED(Optional indice As Byte = 0)
        LabelMvbTLED1.ImageIndex = indice
        LabelMvbTLED2.ImageIndex = indice
        LabelMvbTLED3.ImageIndex = indice
        LabelMvbTLED4.ImageIndex = indice
        LabelMvbTLED5.ImageIndex = indice
        LabelMvbTLED6.ImageIndex = indice
        LabelMvbTLED7.ImageIndex = indice
        LabelMvbTLED8.ImageIndex = indice
        LabelMvbTLED9.ImageIndex = indice
        LabelMvbTLED10.ImageIndex = indice
    End Sub

    ''' <summary>
    ''' Returns "DEMO VERSION" whatever the form's state.
    ''' </summary>
    Public Function CODEX_CONTROL() As String
        Dim VALORE_COD As String
        VALORE_COD = "DEMO VERSION"
        Return VALORE_COD
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        LabelMvbTLED1.ImageIndex = 1
        LabelMvbTLED2.ImageIndex = 1
        LabelMvbTLED3.ImageIndex = 1
        LabelMvbTLED4.ImageIndex = 1
        LabelMvbTLED5.ImageIndex = 1
        LabelMvbTLED6.ImageIndex = 1
        LabelMvbTLED7.ImageIndex = 1
        LabelMvbTLED8.ImageIndex = 1
        LabelMvbTLED9.ImageIndex = 1
        ' LEDs 1 to 9 show image 1, while LEDs 10 and 11 show image 0.
        LabelMvbTLED10.ImageIndex = 0
        LabelMvbTLED11.ImageIndex = 0

        ' Rows 0 to 6 hold one language each and only column 0 is filled, so OPZ_Linguaggio must
        ' lie in 0 to 6 to pick a row.
        Dim msgCode(6, 2) As String, Idx As Integer

        Idx = 0
        msgCode(0, Idx) = "Code accepted."
        msgCode(1, Idx) = "Codice accettato."
        msgCode(2, Idx) = "Code accepté."
        msgCode(3, Idx) = "Code akzeptiert."
        msgCode(4, Idx) = "Código aceptado."
        msgCode(5, Idx) = "Código aceito."
        msgCode(6, Idx) = "Код принят."

        PictureBox1.Visible = True
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        Label5.Text = msgCode(OPZ_Linguaggio, 0)
        Button2.Visible = True
    End Sub

    Private Sub UnlockForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RESET_LED()
        LOAD_ACTIVATOR()
        Button2.Visible = False

        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = True

        TextBox1.Text = GET_UIC(True)
    End Sub

    Public Sub LOAD_ACTIVATOR()
        Dim DEBUG_INFO As String
        Dim STKFRM1 = New System.Diagnostics.StackTrace()

        ' Builds a tag from the current method, e.g. type "App.UnlockForm" and method
        ' LOAD_ACTIVATOR give "{App->UnlockForm->LOAD_ACTIVATOR}".
        DEBUG_INFO = "{" & Replace(STKFRM1.GetFrame(0).GetMethod().ReflectedType.ToString(), ".", "->") & "->" & STKFRM1.GetFrame(0).GetMethod().Name.ToString() & "}"
        SUBROUTINE(DEBUG_INFO)

        ' With no file yet, demo text is shown and the file is written, so later loads take the
        ' read path.
        If Not System.IO.File.Exists(CODEXPATHFILE) Then
            TextBox2.Text = "DEMO VERSION"
            TextBox3.Text = "DEMO VERSION"

            Call SAVE_ACTIVATOR()
            Exit Sub
        End If

        Dim CYPHER_UIC As String, CYPHER_MAIL As String

        CYPHER_UIC = ""
        CYPHER_MAIL = ""

        Try
            ' File number 200 is used for the read; any exception goes to MSGBOX_SHOW_ERROR with
            ' the method tag.
            FileOpen(200, CODEXPATHFILE, OpenMode.Input)

            CYPHER_MAIL = LineInput(200)
            CYPHER_UIC = LineInput(200)

            WRITE(">> " & GET_UIC(True))
            WRITE(">> " & "DEMO VERSION")
            WRITE(">> " & "DEMO VERSION")

            TextBox2.Text = "DEMO VERSION"
            TextBox3.Text = "DEMO VERSION"

            FileClose(200)

        Catch Exp As Exception
            MSGBOX_SHOW_ERROR(Exp, DEBUG_INFO, Err.Number, True)
        End Try
    End Sub

    Public Sub SAVE_ACTIVATOR()
        Dim DEBUG_INFO As String
        Dim STKFRM1 = New System.Diagnostics.StackTrace()

        DEBUG_INFO = "{" & Replace(STKFRM1.GetFrame(0).GetMethod().ReflectedType.ToString(), ".", "->") & "->" & STKFRM1.GetFrame(0).GetMethod().Name.ToString() & "}"
        SUBROUTINE(DEBUG_INFO)

        Dim PLAIN_UIC As String, PLAIN_MAIL As String

        PLAIN_UIC = "DEMO VERSION"
        PLAIN_MAIL = "DEMO VERSION"

        ' OpenMode.Output creates the file or overwrites its contents, writing the UIC line first
        ' and the mail line second.
        Try
            ' scrive attivatori
            FileOpen(100, CODEXPATHFILE, OpenMode.Output)

            ' UIC
            PrintLine(100, PLAIN_UIC)

            ' MAIL
            PrintLine(100, PLAIN_MAIL)

            WRITE("<< " & "DEMO VERSION")
            WRITE("<< " & "DEMO VERSION")

            FileClose(100)

        Catch Exp As Exception
            MSGBOX_SHOW_ERROR(Exp, DEBUG_INFO, Err.Number, True)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TopMost = False
        ALL_PANEL_OnOFF(True)
        ' The form closes before CODE_VALIDATOR(True) runs.
        Me.Close()
        CODE_VALIDATOR(True)
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub
End Class
