' Stand-in for Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file, showUI, RecycleOption.SendToRecycleBin)
' (My.Computer.FileSystem.DeleteFile), which Mono's Visual Basic runtime lacks: it has no recycle bin.
' Built into the program only where the OS is not Windows, where the Import alias Cestino names this
' class (src/MoveBOT2020.vbproj). It moves the file into the desktop trash as the freedesktop.org Trash
' specification lays it out: ~/.local/share/Trash/files/NAME and ~/.local/share/Trash/info/NAME.trashinfo.
' Own code; only the member the program calls.
Public Class DesktopTrash
    Public Shared Sub DeleteFile(file As String, showUI As FileIO.UIOption, recycle As FileIO.RecycleOption)
        Dim Trash As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".local/share/Trash")
        IO.Directory.CreateDirectory(IO.Path.Combine(Trash, "files"))
        IO.Directory.CreateDirectory(IO.Path.Combine(Trash, "info"))
        Dim Nome As String = IO.Path.GetFileName(file)
        Dim n As Integer = 1
        ' A name already in the trash is never overwritten: "a.txt" becomes "a.2.txt", "a.3.txt"...
        While IO.File.Exists(IO.Path.Combine(Trash, "info", Nome & ".trashinfo")) OrElse IO.File.Exists(IO.Path.Combine(Trash, "files", Nome))
            n += 1
            Nome = IO.Path.GetFileNameWithoutExtension(file) & "." & n & IO.Path.GetExtension(file)
        End While
        ' The info file comes first (the spec's order), holding the original path percent-encoded and the local time.
        Dim Percorso As String = String.Join("/", IO.Path.GetFullPath(file).Split("/"c).Select(Function(x) Uri.EscapeDataString(x)))
        IO.File.WriteAllText(IO.Path.Combine(Trash, "info", Nome & ".trashinfo"),
                             "[Trash Info]" & vbLf & "Path=" & Percorso & vbLf &
                             "DeletionDate=" & Now.ToString("yyyy-MM-dd\THH\:mm\:ss", Globalization.CultureInfo.InvariantCulture) & vbLf)
        IO.File.Move(file, IO.Path.Combine(Trash, "files", Nome))
    End Sub
End Class
