Imports System.Reflection

Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Impostare il titolo della finestra di testo.
        Dim MOTD(6, 0) As String
        Dim i As Integer = 0
        i = 0
        MOTD(0, i) = "MoveBOT© 2020 A.R. The new automatic manager for the operations on the files of your PC. The software allows you to copy, move, trash, permanently delete selected files based on extensions, sizes (new function) and selected folders. Added new features such as Instant Start, the Sniffer (to start the command only if there is a change in the size or number of files), a new monitor to keep an eye on all the processes, the possibility to pause and stop the process."
        MOTD(1, i) = "MoveBOT© 2020 A.R. Il nuovo manager automatico per le operazione sui file del tuo PC. Il software permette di copiare, spostare, cestinare, eliminare definitivamente i file selezionati sulla base di estensioni, dimensioni (nuova funzione) e cartelle scelte. Inserite nuove funzionalità come l’ Avvio Istantaneo, lo Sniffer (per avviare il comando solo se si ha una variazione della dimensione o del numero dei file), un nuovo monitor per tenere d’occhio tutti i processi, possibilità di mettere in pausa e di fermare il processo."
        MOTD(2, i) = "MoveBOT© 2020 A.R. Le nouveau gestionnaire automatique pour les opérations sur les fichiers de votre PC. Le logiciel vous permet de copier, déplacer, supprimer, supprimer définitivement les fichiers sélectionnés en fonction des extensions, des tailles (nouvelle fonction) et des dossiers sélectionnés. Ajout de nouvelles fonctionnalités telles que Instant Start, Sniffer (pour démarrer la commande uniquement en cas de changement de taille ou de nombre de fichiers), un nouveau moniteur pour garder un œil sur tous les processus, la possibilité de faire une pause et arrêtez le processus."
        MOTD(3, i) = "MoveBOT© 2020 A.R. Der neue automatische Manager für die Operationen auf den Dateien Ihres PCs. Mit der Software können Sie ausgewählte Dateien basierend auf den Erweiterungen, Größen (neue Funktion) und ausgewählten Ordnern kopieren, verschieben, in den Papierkorb verschieben und dauerhaft löschen. Hinzugefügte neue Funktionen wie Instant Start, der Sniffer (um den Befehl nur zu starten, wenn sich Größe oder Anzahl der Dateien ändern), ein neuer Monitor, um alle Prozesse im Auge zu behalten, die Möglichkeit zum Anhalten und Stoppen Sie den Prozess."
        MOTD(4, i) = "MoveBOT© 2020 A.R. El nuevo administrador automático para las operaciones en los archivos de su PC. El software le permite copiar, mover, eliminar, eliminar permanentemente los archivos seleccionados en función de las extensiones, los tamaños (nueva función) y las carpetas seleccionadas. Se agregaron nuevas funciones como Instant Start, Sniffer (para iniciar el comando solo si hay un cambio en el tamaño o la cantidad de archivos), un nuevo monitor para vigilar todos los procesos, la posibilidad de pausar y detener el proceso."
        MOTD(5, i) = "MoveBOT© 2020 A.R. O novo gerenciador automático para as operações nos arquivos do seu PC. O software permite copiar, mover, lixeira, excluir permanentemente os arquivos selecionados com base em extensões, tamanhos (nova função) e pastas selecionadas. Foram adicionados novos recursos, como o Instant Start, o Sniffer (para iniciar o comando apenas se houver uma alteração no tamanho ou no número de arquivos), um novo monitor para acompanhar todos os processos, a possibilidade de pausar e pare o processo."
        MOTD(6, i) = "MoveBOT© 2020 A.R. Новый автоматический менеджер для файловых операций на вашем ПК. Программное обеспечение позволяет копировать, перемещать, удалять, навсегда удалять выбранные файлы на основе расширений, размеров (новая функция) и выбранных папок. Добавлены новые функции, такие как Instant Start, Sniffer (для запуска команды только при изменении размера или количества файлов), новый монитор для наблюдения за всеми процессами, возможность приостановки и остановить процесс."
        ' Inizializza la maggior parte delle proprietà relative a tutti gli
        ' attributi di assembly utilizzando informazioni di assembly.
        Dim t As String
        ' An empty Title falls back to the assembly name with its last extension removed, for
        ' example an assembly name Foo.Bar would give Foo.
        If My.Application.Info.Title <> "" Then
            t = My.Application.Info.Title
        Else
            t = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' The menu text is joined in front of the {0} placeholder before formatting. A menu text
        ' of About and a title of MoveBOT give the caption About MoveBOT. Any brace inside the
        ' menu text would be parsed as format syntax.
        Me.Text = String.Format(My.Forms.Main.AboutToolStripMenuItem.Text & " {0}", t)
        ' Inizializza le informazioni clienti e di copyright restanti.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Versione {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        ' OPZ_Linguaggio must lie between 0 and 6, or the lookup throws IndexOutOfRangeException.
        ' A value of 1 shows the Italian text.
        Me.TextBoxDescription.Text = MOTD(OPZ_Linguaggio, 0)
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        ' Clearing TopMost and calling ALL_PANEL_OnOFF(True) happen only on the OK path. Closing
        ' the window any other way skips both, since this handler does not run then.
        Me.TopMost = False
        Call ALL_PANEL_OnOFF(True)
        Me.Close()
    End Sub

End Class
