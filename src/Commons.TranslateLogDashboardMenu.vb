Partial Module Commons

    '--------------------------------------------------------------------------------------------
    '   Traduzioni in linea
    '   LINGUAGGIO   =      0             1              2               3              4           5           6
    '                 INGLESE  (IN) ITALIANO (IT)  FRANCESE (FR)  TEDESCO (DE)  SPAGNOLO (ES)  PORTOG (BR)  RUSSO (RU)
    '--------------------------------------------------------------------------------------------

    '-----------------------------------------------------------------------------
    '   Traduce sezione del registro
    '-----------------------------------------------------------------------------
    Public Sub TRADUCI_SEZ_REGISTRO()
        ' Rebuilds the tables on every call and applies only the row picked by OPZ_Linguaggio.
        ' Calling it again after the option changes re-translates the panel, since nothing is kept
        ' between calls. Controls on Main are set directly, so call it from the thread that owns
        ' them.
        Dim I As Integer = 0
        Dim Iz As Integer = 0
        ' VB array bounds are inclusive, so (6, 11) gives 7 language rows by 12 text slots. The
        ' row is the language index and the column the text slot. A section that needs more than
        ' 12 entries must raise the second bound, or the indexing throws IndexOutOfRangeException.
        Dim T(6, 11) As String  'Traduzioni
        Dim TTip(6, 11) As String  'Traduzioni ToolTips

        '---------------------------------------------------------------------------
        'registro
        I = 0
        ' Each row index must match the language order in the header table. Text written under the
        ' wrong index would appear under another language setting.
        T(0, I) = "Event log"
        T(1, I) = "Registro eventi"
        T(2, I) = "Journal des événements"
        T(3, I) = "Ereignisprotokoll"
        T(4, I) = "Registro de eventos"
        T(5, I) = "Log de eventos"
        T(6, I) = "Журнал событий"
        ' ToUpper follows the casing rules of the current culture, so the group caption is always
        ' shown in capitals whatever language row is picked.
        Main.GroupBox_LOG.Text = T(OPZ_Linguaggio, I).ToUpper

        '-------------------------------------------------------------------------------
        'OPZ
        Iz = 0
        ' Written under I, which is 0 here like Iz, so the SetToolTip lookup under Iz finds these
        ' rows.
        TTip(0, I) = "The LOG file records all human and automatic operations over time."
        TTip(1, I) = "Il file LOG registra tutte le operazioni umane e automatiche nel tempo."
        TTip(2, I) = "Le fichier LOG enregistre toutes les opérations humaines et automatiques au fil du temps."
        TTip(3, I) = "Die LOG-Datei zeichnet alle menschlichen und automatischen Vorgänge im Laufe der Zeit auf."
        TTip(4, I) = "El archivo LOG registra todas las operaciones humanas y automáticas a lo largo del tiempo."
        TTip(5, I) = "O arquivo LOG registra todas as operações humanas e automáticas ao longo do tempo."
        TTip(6, I) = "Файл LOG записывает все человеческие и автоматические операции с течением времени."
        ' GroupBox_LOG is a Control, so its tooltip goes through the shared ToolTip_ALL rather
        ' than a ToolTipText property.
        Main.ToolTip_ALL.SetToolTip(Main.GroupBox_LOG, TTip(OPZ_Linguaggio, Iz))


        '---------------------------------------------------------------------------
        'visualizza
        I += 1
        ' I = 1 is the caption of the button that opens the log in a viewer.
        T(0, I) = "View"
        T(1, I) = "Visualizza"
        T(2, I) = "Affichage"
        T(3, I) = "Anzeig"
        T(4, I) = "Mostrar"
        T(5, I) = "Veja"
        T(6, I) = "Посмотреть"
        Main.ToolStripButtonVisualizza.Text = T(OPZ_Linguaggio, I)


        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        ' Iz = 1, matching I.
        TTip(0, Iz) = "Opens the file in the default text file viewer."
        TTip(1, Iz) = "Apre il file nel visualizzatore predefinito di file di testo."
        TTip(2, Iz) = "Ouvre le fichier dans la visionneuse de fichiers texte par défaut."
        TTip(3, Iz) = "Öffnet die Datei im Standard-Textdatei-Viewer."
        TTip(4, Iz) = "Abre el archivo en el visor de archivos de texto predeterminado."
        TTip(5, Iz) = "Abre o arquivo no visualizador de arquivos de texto padrão."
        TTip(6, Iz) = "Открывает файл в программе просмотра текстовых файлов по умолчанию."
        ' ToolStrip buttons are not controls, so ToolTip.SetToolTip cannot take them. Their
        ' tooltip goes through their own ToolTipText property instead.
        Main.ToolStripButtonVisualizza.ToolTipText = TTip(OPZ_Linguaggio, Iz)


        '---------------------------------------------------------------------------
        'elimina
        I += 1
        ' I = 2 is the Delete caption.
        T(0, I) = "Delete"
        T(1, I) = "Eliminare"
        T(2, I) = "Supprimer"
        T(3, I) = "Löschen Dateien"
        T(4, I) = "Eliminar"
        T(5, I) = "Excluir"
        T(6, I) = "Удалить"
        Main.ToolStripButtonElimina.Text = T(OPZ_Linguaggio, I)


        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        ' Iz = 2 is the tooltip for the same button, written to its ToolTipText.
        TTip(0, Iz) = "Delete the LOG file."
        TTip(1, Iz) = "Elimina il file LOG."
        TTip(2, Iz) = "Supprimer le fichier journal."
        TTip(3, Iz) = "Löschen Sie die LOG-Datei."
        TTip(4, Iz) = "Eliminar el archivo LOG."
        TTip(5, Iz) = "Exclua o arquivo LOG."
        TTip(6, Iz) = "Удалить файл журнала."
        Main.ToolStripButtonElimina.ToolTipText = TTip(OPZ_Linguaggio, Iz)

        '---------------------------------------------------------------------------
        'checkbox4
        I += 1
        ' I = 3 is the CheckBox4 caption.
        T(0, I) = "Classic style"
        T(1, I) = "Stile classico"
        T(2, I) = "Style classique"
        T(3, I) = "Klassischer Stil"
        T(4, I) = "Estilo clásico"
        T(5, I) = "Estilo clássico"
        T(6, I) = "Классический стиль"
        Main.CheckBox4.Text = T(OPZ_Linguaggio, I)


        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        ' Written under I = 3 and read under Iz = 3, so the CheckBox4 tooltip shows this text.
        TTip(0, I) = "Black background, green ink."
        TTip(1, I) = "Sfondo nero, inchiostro verde."
        TTip(2, I) = "Fond noir, encre verte."
        TTip(3, I) = "Schwarzer Hintergrund, grüne Tinte."
        TTip(4, I) = "Fondo negro, tinta verde."
        TTip(5, I) = "Fundo preto, tinta verde."
        TTip(6, I) = "Черный фон, зеленые чернила."
        Main.ToolTip_ALL.SetToolTip(Main.CheckBox4, TTip(OPZ_Linguaggio, Iz))

        '---------------------------------------------------------------------------
        'checkbox5
        I += 1
        ' I = 4 is the CheckBox5 caption.
        T(0, I) = "Increase font size"
        T(1, I) = "Incrementa dimensioni font"
        T(2, I) = "Augmenter la taille de la police"
        T(3, I) = "Erhöhen Sie die Schriftgröße"
        T(4, I) = "Aumenta el tamaño de la fuente"
        T(5, I) = "Aumente o tamanho da fonte"
        T(6, I) = "Увеличьте размер шрифта"
        Main.CheckBox5.Text = T(OPZ_Linguaggio, I)


        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        TTip(0, I) = "8pt -> 10pt"
        TTip(1, I) = "8pt -> 10pt"
        TTip(2, I) = "8pt -> 10pt"
        TTip(3, I) = "8pt -> 10pt"
        TTip(4, I) = "8pt -> 10pt"
        TTip(5, I) = "8pt -> 10pt"
        TTip(6, I) = "8pt -> 10pt"
        Main.ToolTip_ALL.SetToolTip(Main.CheckBox5, TTip(OPZ_Linguaggio, Iz))

        '---------------------------------------------------------------------------
        'Label24
        I += 1
        ' I = 5 is the Label24 caption.
        T(0, I) = "File size."
        T(1, I) = "Dimensione file."
        T(2, I) = "Taille du fichier."
        T(3, I) = "Dateigröße."
        T(4, I) = "Tamaño del archivo."
        T(5, I) = "Tamanho do arquivo."
        T(6, I) = "Размер файла."
        Main.Label24.Text = T(OPZ_Linguaggio, I)


        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        ' Built at call time from MaxMBLog, so changing the constant changes this text in every
        ' language with no further edits. Only the Russian row uses a different word for "Max".
        TTip(0, I) = "(Max " & BYTE_Converter(MaxMBLog, 0) & ")."
        ' Written under I = 5, the same value as Iz, so the Label24 lookup below reads these rows.
        TTip(1, I) = "(Max " & BYTE_Converter(MaxMBLog, 0) & ")."
        TTip(2, I) = "(Max " & BYTE_Converter(MaxMBLog, 0) & ")."
        TTip(3, I) = "(Max " & BYTE_Converter(MaxMBLog, 0) & ")."
        TTip(4, I) = "(Max " & BYTE_Converter(MaxMBLog, 0) & ")."
        TTip(5, I) = "(Max " & BYTE_Converter(MaxMBLog, 0) & ")."
        TTip(6, I) = "(Макс " & BYTE_Converter(MaxMBLog, 0) & ")."
        Main.ToolTip_ALL.SetToolTip(Main.Label24, TTip(OPZ_Linguaggio, Iz))


        '---------------------------------------------------------------------------
        'Label26
        I += 1
        ' I = 6 is the Label26 caption.
        T(0, I) = "Line number."
        T(1, I) = "Numero di riga."
        T(2, I) = "Numéro de ligne."
        T(3, I) = "Zeilennummer."
        T(4, I) = "Numero de linea."
        T(5, I) = "Número da linha."
        T(6, I) = "Номер строки."
        Main.Label26.Text = T(OPZ_Linguaggio, I)


        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        ' Integer.ToString with no format gives plain digits with no group separator, e.g. "(Max
        ' 4096).".
        TTip(0, I) = "(Max " & MaxNLLog.ToString & ")."
        ' Written under I = 6, equal to Iz. MaxNLLog is read on every call, so the limit shown
        ' follows its value at the moment of the call.
        TTip(1, I) = "(Max " & MaxNLLog.ToString & ")."
        TTip(2, I) = "(Max " & MaxNLLog.ToString & ")."
        TTip(3, I) = "(Max " & MaxNLLog.ToString & ")."
        TTip(4, I) = "(Max " & MaxNLLog.ToString & ")."
        TTip(5, I) = "(Max " & MaxNLLog.ToString & ")."
        TTip(6, I) = "(Макс " & MaxNLLog.ToString & ")."
        Main.ToolTip_ALL.SetToolTip(Main.Label26, TTip(OPZ_Linguaggio, Iz))


        '---------------------------------------------------------------------------
        'elenco files
        I += 1
        ' I = 7 is the file-list button caption.
        T(0, I) = "File list"
        T(1, I) = "Elenco file"
        T(2, I) = "Liste de fichiers"
        T(3, I) = "Dateiliste"
        T(4, I) = "Lista de archivos"
        T(5, I) = "Lista de arquivos"
        T(6, I) = "Список файлов"
        Main.ToolStripButton_FileList.Text = T(OPZ_Linguaggio, I)


        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        ' Iz = 7 is the tooltip for that button, set on its ToolTipText.
        TTip(0, Iz) = "Write the list of all files in the register."
        TTip(1, Iz) = "Scrive nel registro l'elenco di tutti i files."
        TTip(2, Iz) = "Ecrire la liste de tous les fichiers dans le registre."
        TTip(3, Iz) = "Schreiben Sie die Liste aller Dateien in das Register."
        TTip(4, Iz) = "Escriba la lista de todos los archivos en el registro."
        TTip(5, Iz) = "Escreva a lista de todos os arquivos no registro."
        TTip(6, Iz) = "Напишите список всех файлов в реестре."
        Main.ToolStripButton_FileList.ToolTipText = TTip(OPZ_Linguaggio, Iz)

        '---------------------------------------------------------------------------
        'pulisci
        I += 1
        ' I = 8. These are the same seven "Clear" strings used for ToolStripButton_clean_EXT and
        ' ToolStripButton_RemALL. Each copy stands alone, so editing this one leaves those two
        ' captions unchanged.
        T(0, I) = "Clear"
        T(1, I) = "Cancella"
        T(2, I) = "Clair"
        T(3, I) = "Klar"
        T(4, I) = "Eliminar"
        T(5, I) = "Apague"
        T(6, I) = "Ясно"
        Main.ToolStripButton_CleanR.Text = T(OPZ_Linguaggio, I)


        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        ' Iz = 8 is the tooltip for ToolStripButton_CleanR, again written to ToolTipText.
        TTip(0, Iz) = "Clears the Registry (screen only, not the LOG file)."
        TTip(1, Iz) = "Pulisce il Registro (solo schermo, non il file LOG)."
        TTip(2, Iz) = "Efface le registre (écran uniquement, pas le fichier LOG)."
        TTip(3, Iz) = "Löscht die Registrierung (nur Bildschirm, nicht die LOG-Datei)."
        TTip(4, Iz) = "Borra el registro (solo la pantalla, no el archivo LOG)."
        TTip(5, Iz) = "Limpa o registro (somente tela, não o arquivo LOG)."
        TTip(6, Iz) = "Очищает реестр (только экран, а не файл журнала)."
        Main.ToolStripButton_CleanR.ToolTipText = TTip(OPZ_Linguaggio, Iz)


        '---------------------------------------------------------------------------
        'gestione LOG
        I += 1
        Iz += 1
        TTip(0, Iz) = "Event log: double click on a row to view the complete content."
        TTip(1, Iz) = "Registro eventi: doppio click su una riga per visualizzare il contenuto completo."
        TTip(2, Iz) = "Journal des événements: double-cliquez sur une ligne pour afficher le contenu complet."
        TTip(3, Iz) = "Ereignisprotokoll: Doppelklicken Sie auf eine Zeile, um den gesamten Inhalt anzuzeigen."
        TTip(4, Iz) = "Registro de eventos: haga doble clic en una fila para ver el contenido completo."
        TTip(5, Iz) = "Log de eventos: clique duas vezes em uma linha para visualizar o conteúdo completo."
        TTip(6, Iz) = "Журнал событий: дважды щелкните по строке, чтобы просмотреть весь контент."

        ' SetToolTip on the shared ToolTip_ALL replaces any earlier text for the same control.
        ' Running this sub again after a language change therefore leaves no tooltip from the
        ' previous language.
        Main.ToolTip_ALL.SetToolTip(Main.RegistroListBox, TTip(OPZ_Linguaggio, Iz))

    End Sub

    '-----------------------------------------------------------------------------
    '   Traduce sezione di controllo JOB
    '-----------------------------------------------------------------------------
    Public Sub TRADUCI_SEZ_PLANCIACOMANDI()
        ' Five captions (Dashboard, Start, Stop, Pause, AutoStart) and six tooltips, since Hide
        ' gets a tooltip only. Like the log section, it rebuilds its tables on each call and
        ' applies only the row picked by OPZ_Linguaggio.
        Dim I As Integer = 0
        Dim Iz As Integer = 0
        Dim T(6, 11) As String  'Traduzioni
        Dim TTip(6, 11) As String  'Traduzioni ToolTips

        '---------------------------------------------------------------------------
        'grupbox DASHBOARD
        I = 0
        T(0, I) = "Dashboard"
        T(1, I) = "Plancia comandi"
        T(2, I) = "Tableau de bord"
        T(3, I) = "Dashboard"
        T(4, I) = "Tablero de instrumentos"
        ' ToUpper runs before the value is stored, so the Portuguese row already holds "PAINEL".
        ' The caption line below upper-cases every row again.
        T(5, I) = "Painel".ToUpper
        T(6, I) = "Панель управления"
        ' As with the log group, the dashboard caption is always shown upper-cased.
        Main.GroupBox_DASH.Text = T(OPZ_Linguaggio, I).ToUpper

        '-------------------------------------------------------------------------------
        'OPZ
        Iz = 0
        ' Iz = 0. The group box tooltip repeats the caption words, stored in a separate table.
        TTip(0, Iz) = "Dashboard"
        TTip(1, Iz) = "Plancia comandi"
        TTip(2, Iz) = "Tableau de bord"
        TTip(3, Iz) = "Dashboard"
        TTip(4, Iz) = "Tablero de instrumentos"
        ' The tooltip is read without ToUpper. With OPZ_Linguaggio = 5 it shows "PAINEL", while
        ' for 0 it shows "Dashboard" in mixed case.
        TTip(5, Iz) = "Painel".ToUpper
        TTip(6, Iz) = "Панель управления"
        Main.ToolTip_ALL.SetToolTip(Main.GroupBox_DASH, TTip(OPZ_Linguaggio, Iz))

        '---------------------------------------------------------------------------
        'remoto avvia
        I += 1
        ' I = 1 is the Button_START caption.
        T(0, I) = "Start"
        T(1, I) = "Avvia"
        T(2, I) = "Lancer"
        T(3, I) = "Starten"
        T(4, I) = "Iniciar"
        T(5, I) = "Comece"
        T(6, I) = "Начните"
        Main.Button_START.Text = T(OPZ_Linguaggio, I)

        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        ' Iz = 1. Start, Stop and Pause each use the same words for caption and tooltip, kept as
        ' separate rows in T and TTip.
        TTip(0, Iz) = "Start"
        TTip(1, Iz) = "Avvia"
        TTip(2, Iz) = "Lancer"
        TTip(3, Iz) = "Starten"
        TTip(4, Iz) = "Iniciar"
        TTip(5, Iz) = "Comece"
        TTip(6, Iz) = "Начните"
        ' Button_START is a Control, so its tooltip goes through ToolTip_ALL.
        Main.ToolTip_ALL.SetToolTip(Main.Button_START, TTip(OPZ_Linguaggio, Iz))


        '---------------------------------------------------------------------------
        'remoto ferma
        I += 1
        ' I = 2 is the Button_STOP caption; the Spanish and Portuguese rows share "Pare".
        T(0, I) = "Stop"
        T(1, I) = "Ferma"
        T(2, I) = "Arrêter"
        T(3, I) = "Stoppen"
        T(4, I) = "Pare"
        T(5, I) = "Pare"
        T(6, I) = "Стоп"
        Main.Button_STOP.Text = T(OPZ_Linguaggio, I)

        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        ' Iz = 2 is the Stop tooltip.
        TTip(0, Iz) = "Stop"
        TTip(1, Iz) = "Ferma"
        TTip(2, Iz) = "Arrêter"
        TTip(3, Iz) = "Stoppen"
        TTip(4, Iz) = "Pare"
        TTip(5, Iz) = "Pare"
        TTip(6, Iz) = "Стоп"
        Main.ToolTip_ALL.SetToolTip(Main.Button_STOP, TTip(OPZ_Linguaggio, Iz))

        '---------------------------------------------------------------------------
        'remoto pausa
        I += 1
        ' I = 3 is the Button_PAUSA caption.
        T(0, I) = "Pause"
        T(1, I) = "Pausa"
        T(2, I) = "Pause"
        T(3, I) = "Pause"
        T(4, I) = "Pausa"
        T(5, I) = "Pausa"
        T(6, I) = "Пауза"
        Main.Button_PAUSA.Text = T(OPZ_Linguaggio, I)

        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        ' Iz = 3 is the Pause tooltip.
        TTip(0, Iz) = "Pause"
        TTip(1, Iz) = "Pausa"
        TTip(2, Iz) = "Pause"
        TTip(3, Iz) = "Pause"
        TTip(4, Iz) = "Pausa"
        TTip(5, Iz) = "Pausa"
        TTip(6, Iz) = "Пауза"
        Main.ToolTip_ALL.SetToolTip(Main.Button_PAUSA, TTip(OPZ_Linguaggio, Iz))

        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        ' Iz = 4 has no matching caption block. Button_HIDE gets a tooltip, but this method does
        ' not change its Text.
        TTip(0, Iz) = "Hide"
        TTip(1, Iz) = "Nascondi"
        TTip(2, Iz) = "Masquer"
        TTip(3, Iz) = "Verstecken"
        TTip(4, Iz) = "Ocultar"
        TTip(5, Iz) = "Ocultar"
        TTip(6, Iz) = "Скрыть"
        Main.ToolTip_ALL.SetToolTip(Main.Button_HIDE, TTip(OPZ_Linguaggio, Iz))

        '---------------------------------------------------------------------------
        'jobauto
        I += 1
        ' I = 4 while Iz is 4 and moves to 5 next. "AutoStart" is kept in five rows and translated
        ' only in the Spanish and Russian rows.
        T(0, I) = "AutoStart"
        T(1, I) = "AutoStart"
        T(2, I) = "AutoStart"
        T(3, I) = "AutoStart"
        T(4, I) = "Inicio automático"
        T(5, I) = "AutoStart"
        T(6, I) = "Автозапуск"
        Main.CheckBox_JOB_AUTO.Text = T(OPZ_Linguaggio, I)

        '-------------------------------------------------------------------------------
        'OPZ
        Iz += 1
        ' Iz = 5 is the last tooltip slot in this method.
        TTip(0, Iz) = "The JOB file is automatically executed when the program starts."
        TTip(1, Iz) = "Il file JOB viene eseguito automaticamente all'avvio del programma."
        TTip(2, Iz) = "Le fichier JOB est automatiquement exécuté au démarrage du programme."
        TTip(3, Iz) = "Die JOB-Datei wird beim Programmstart automatisch ausgeführt."
        TTip(4, Iz) = "El archivo JOB se ejecuta automáticamente cuando se inicia el programa."
        TTip(5, Iz) = "O arquivo JOB é executado automaticamente quando o programa é iniciado."
        TTip(6, Iz) = "Файл JOB автоматически запускается при запуске программы."


        ' This CheckBox_JOB_AUTO tooltip is the final change the method makes.
        Main.ToolTip_ALL.SetToolTip(Main.CheckBox_JOB_AUTO, TTip(OPZ_Linguaggio, Iz))
        '---------------------------------------------------------------------------
    End Sub

    '-----------------------------------------------------------------------------
    '   Traduce sezione del menu
    '-----------------------------------------------------------------------------
    Public Sub TRADUCI_SEZ_MENU()
        ' Sets the menu captions, one slot per entry from I = 0 (Operations) to I = 25 (About). It
        ' reads the same OPZ_Linguaggio row and needs the same 0 to 6 range.
        Dim I As Integer = 0
        Dim Iz As Integer = 0
        Dim T(6, 25) As String  'Traduzioni
        Dim TTip(6, 25) As String  'Traduzioni ToolTips

        '---------------------------------------------------------------------------
        'azioni
        I = 0
        ' I = 0 is the top-level Operations entry.
        T(0, I) = "Operations"
        T(1, I) = "Operazioni"
        T(2, I) = "Opérations"
        T(3, I) = "Vorgang"
        T(4, I) = "Operaciones"
        T(5, I) = "Operações"
        T(6, I) = "Операции"
        Main.AzioniToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'aggiornamenti
        I += 1
        ' I = 1 is the Updates item. CheckUpdateShowToolStripMenuItem is a separate item with its
        ' own slot, 10.
        T(0, I) = "Updates"
        T(1, I) = "Aggiornamenti"
        T(2, I) = "Mises à jour"
        T(3, I) = "Updates"
        T(4, I) = "Actualizaciones"
        T(5, I) = "Atualizações"
        T(6, I) = "Обновления"
        Main.AggiornamentiToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'traybar
        I += 1
        ' I = 2 is the item that puts the window in the tray.
        T(0, I) = "Put in traybar"
        T(1, I) = "Metti in traybar"
        T(2, I) = "Mettez dans le bac"
        T(3, I) = "Traybar einsetzen"
        T(4, I) = "Poner en la barra de la bandeja"
        T(5, I) = "Coloque na barra da bandeja"
        T(6, I) = "Положите в панели задач"
        Main.PutiInTraybarToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'esci
        I += 1
        ' I = 3 is Exit.
        T(0, I) = "Exit"
        T(1, I) = "Esci"
        T(2, I) = "Sortir"
        T(3, I) = "Beenden"
        T(4, I) = "Salir"
        T(5, I) = "Sair"
        T(6, I) = "Выход"
        Main.EsciToolStripMenuItem.Text = T(OPZ_Linguaggio, I)


        '---------------------------------------------------------------------------
        'RESET
        I += 1
        ' I = 4 is ResetToolStripMenuItem. Slot 12 sets ResetToolStripMenuItem1, a different item
        ' with different text.
        T(0, I) = "Reset everything"
        T(1, I) = "Resetta tutto"
        T(2, I) = "Tout réinitialiser"
        T(3, I) = "Alles zurücksetzen"
        T(4, I) = "Restablecer todo"
        T(5, I) = "Redefina tudo"
        T(6, I) = "Сбросить все"
        Main.ResetToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'opzioni
        I += 1
        ' I = 5 is the Options menu.
        T(0, I) = "Options"
        T(1, I) = "Opzioni"
        T(2, I) = "Options"
        T(3, I) = "Optionen"
        T(4, I) = "Opciones"
        T(5, I) = "Opções"
        T(6, I) = "Настройки"
        Main.OpzioniToolStripMenuItem.Text = T(OPZ_Linguaggio, I)


        '---------------------------------------------------------------------------
        'lingua
        I += 1
        ' I = 6 is the Language menu. Its caption follows OPZ_Linguaggio, so after a language
        ' change it stays in the old language until this method runs again.
        T(0, I) = "Language"
        T(1, I) = "Lingua"
        T(2, I) = "Langue"
        T(3, I) = "Sprache"
        T(4, I) = "Idioma"
        T(5, I) = "Idioma"
        T(6, I) = "Язык"
        Main.LinguaToolStripMenuItem.Text = T(OPZ_Linguaggio, I)


        '---------------------------------------------------------------------------
        'autostart
        I += 1
        ' I = 7. "Windows" is left as it is in every row.
        T(0, I) = "Autostart with Windows"
        T(1, I) = "Autostart con Windows"
        T(2, I) = "Autostart avec Windows"
        T(3, I) = "Autostart von Windows"
        T(4, I) = "Autostart con Windows."
        T(5, I) = "AutoIniciar com o Windows"
        T(6, I) = "Автозапуск с Windows"
        Main.AvviaConWindowsToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'avviotray
        I += 1
        ' I = 8 is the start-in-tray option.
        T(0, I) = "Start in the system tray"
        T(1, I) = "Avvia in traybar"
        T(2, I) = "Lancer dans la barre d'état système"
        T(3, I) = "Starten Sie im System Tray"
        T(4, I) = "Inicio en la bandeja del sistema"
        T(5, I) = "Comece na bandeja do sistema"
        T(6, I) = "Начало в системном трее"
        Main.AvviaInTrayBarToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'alta visibilita
        I += 1
        ' I = 9 is the high-visibility option.
        T(0, I) = "High visibility"
        T(1, I) = "Alta visibilità"
        T(2, I) = "Haute visibilité"
        T(3, I) = "Hohe Sichtbarkeit"
        T(4, I) = "Alta visibilidad"
        T(5, I) = "Alta visibilidade"
        T(6, I) = "Высокая видимость"
        Main.AltaVisibilitàToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'aggiornamenti
        I += 1
        ' I = 10 is CheckUpdateShowToolStripMenuItem, not the Updates item at slot 1.
        T(0, I) = "Show updates"
        T(1, I) = "Mostra aggiornamenti"
        T(2, I) = "Afficher les mises à jour"
        T(3, I) = "Updates anzeigen"
        T(4, I) = "Mostrar actualizaciones"
        T(5, I) = "Mostrar atualizações"
        T(6, I) = "Показать обновления"
        Main.CheckUpdateShowToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'LOG elimina
        I += 1
        ' I = 11. The stored rows hold only the words, and the size limit is appended when the
        ' caption is set. The English caption therefore becomes "Automatically delete the LOG file
        ' (" followed by the converted size and ")", and a new MaxMBLog needs no edit to these
        ' rows.
        T(0, I) = "Automatically delete the LOG file"
        T(1, I) = "Elimina automaticamente il LOG file"
        T(2, I) = "Supprimer automatiquement le fichier LOG"
        T(3, I) = "Löschen Sie die LOG-Datei automatisch"
        T(4, I) = "Eliminar automáticamente el archivo LOG"
        T(5, I) = "Exclua automaticamente o arquivo LOG"
        T(6, I) = "Удалите файл LOG автоматически"
        ' Appends the same MaxMBLog limit to the caption, passing 1 to BYTE_Converter rather than
        ' the 0 used for the Label24 tooltip.
        Main.AutoKILL_ToolStripMenuItem.Text = T(OPZ_Linguaggio, I) & " (" & BYTE_Converter(MaxMBLog, 1) & ")"

        '---------------------------------------------------------------------------
        'default
        I += 1
        ' I = 12 is ResetToolStripMenuItem1, the default-options item.
        T(0, I) = "Default options"
        T(1, I) = "Opzioni di default"
        T(2, I) = "Options par défaut"
        T(3, I) = "Standardoptionen"
        T(4, I) = "Opciones por defecto"
        T(5, I) = "Opções padrão"
        T(6, I) = "Опции по умолчанию"
        Main.ResetToolStripMenuItem1.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'salva
        I += 1
        ' I = 13 is the apply-and-save item.
        T(0, I) = "Apply and Save"
        T(1, I) = "Applica e Salva"
        T(2, I) = "Appliquer et enregistrer"
        T(3, I) = "Übernehmen und speichern"
        T(4, I) = "Aplicar y guardar"
        T(5, I) = "Aplique e salve"
        T(6, I) = "Применить и сохранить"
        Main.ApplicaESalvaToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'mostra opzioni
        I += 1
        ' I = 14 is the show-options item.
        T(0, I) = "Show options"
        T(1, I) = "Mostra opzioni"
        T(2, I) = "Afficher les options"
        T(3, I) = "Optionen anzeigen"
        T(4, I) = "Mostrar opciones"
        T(5, I) = "Mostrar opções"
        T(6, I) = "Показать параметры"
        Main.MostraOPZToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'espansioni
        I += 1
        ' I = 15. The caption goes to PowerMoveBOTToolStripMenuItem; since the control name and
        ' the caption differ, find the item by name, not by its text.
        T(0, I) = "Expansions"
        T(1, I) = "Espansioni"
        T(2, I) = "Expansions"
        T(3, I) = "Erweiterungen"
        T(4, I) = "Expansiones"
        T(5, I) = "Expansões"
        T(6, I) = "Расширения"
        Main.PowerMoveBOTToolStripMenuItem.Text = T(OPZ_Linguaggio, I)


        '---------------------------------------------------------------------------
        'coma ottenere potenziamento
        I += 1
        ' I = 16 is the item explaining how to get expansions.
        T(0, I) = "How to get expansions"
        T(1, I) = "Come ottenere le espansioni"
        T(2, I) = "Comment obtenir des extensions"
        T(3, I) = "Wie bekomme ich Erweiterungen?"
        T(4, I) = "Cómo conseguir expansiones"
        T(5, I) = "Como obter expansões"
        T(6, I) = "Как получить расширения"
        Main.AcquistaPotenziamentiToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'immetti codice
        I += 1
        ' I = 17 is the code-entry item.
        T(0, I) = "Enter code"
        T(1, I) = "Immetti codice"
        T(2, I) = "Entrez le code"
        T(3, I) = "Code eingeben"
        T(4, I) = "Introducir código"
        T(5, I) = "Insira o código"
        T(6, I) = "Ввведите код"
        Main.InserisciCodiciDiSbloccoToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'licenza d'uso
        I += 1
        ' I = 18 is the user-license item.
        T(0, I) = "User license"
        T(1, I) = "Licenza d'uso"
        T(2, I) = "Licence d'utilisation"
        T(3, I) = "Nutzungslizenz"
        T(4, I) = "Licencia de uso"
        T(5, I) = "Licença de uso"
        T(6, I) = "Лицензия на использование"
        Main.LicenzaDusoToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'informazioni
        I += 1
        ' I = 19 is the information item.
        T(0, I) = "Information"
        T(1, I) = "Informazioni"
        T(2, I) = "Informations"
        T(3, I) = "Informationen"
        T(4, I) = "Información"
        T(5, I) = "Informações"
        T(6, I) = "Информация"
        Main.InfomazioniToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'mini guida
        I += 1
        ' I = 20 is the handbook item.
        T(0, I) = "Minimum handbook"
        T(1, I) = "Prontuario minimo"
        T(2, I) = "Manuel minimum"
        T(3, I) = "Minimales handbuch"
        T(4, I) = "Manual mínimo"
        T(5, I) = "Manual mínimo"
        T(6, I) = "Минимальный справочник"
        Main.MiniGuidaToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'web page
        I += 1
        ' I = 21 is the web-page item.
        T(0, I) = "Web page"
        T(1, I) = "Pagina web"
        T(2, I) = "Page web"
        T(3, I) = "Webseite"
        T(4, I) = "Página web"
        T(5, I) = "Página da web"
        T(6, I) = "Веб-страница"
        Main.PaginaWebToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'siti web
        I += 1
        ' I = 22 is the web-sites item. The German, Spanish and Portuguese rows all hold
        ' "Websites".
        T(0, I) = "Web sites"
        T(1, I) = "Siti web"
        T(2, I) = "Sites internet"
        T(3, I) = "Websites"
        T(4, I) = "Websites"
        T(5, I) = "Websites"
        T(6, I) = "Веб-сайтов"
        Main.SitiWebToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'facebook
        I += 1
        ' I = 23; the service name is kept in every row and only the surrounding words change.
        T(0, I) = "Facebook page"
        T(1, I) = "Pagina Facebook"
        T(2, I) = "Page Facebook"
        T(3, I) = "Facebook Seite"
        T(4, I) = "Página de Facebook"
        T(5, I) = "Página do Facebook"
        T(6, I) = "Страница в фейсбуке"
        Main.FacebookToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'free icon
        I += 1
        ' I = 24. The icon-set name at the start is the same in every row; only the part in
        ' brackets is translated.
        T(0, I) = "FatCow (Free Icons)"
        T(1, I) = "FatCow (Icone Free)"
        T(2, I) = "FatCow (icônes gratuites)"
        T(3, I) = "FatCow (kostenlose Icons)"
        T(4, I) = "FatCow (iconos gratis)"
        T(5, I) = "FatCow (ícones grátis)"
        T(6, I) = "FatCow (бесплатные иконки)"
        Main.FreeIconToolStripMenuItem.Text = T(OPZ_Linguaggio, I)

        '---------------------------------------------------------------------------
        'about
        I += 1
        ' I = 25 is the last slot; the English and Italian rows both read "About...".
        T(0, I) = "About..."
        T(1, I) = "About..."
        T(2, I) = "A propos de..."
        T(3, I) = "Ungefähr..."
        T(4, I) = "Acerca de..."
        T(5, I) = "Cerca de..."
        T(6, I) = "О программе..."
        ' With I = 25, this lookup uses the highest column T(6, 25) has.
        Main.AboutToolStripMenuItem.Text = T(OPZ_Linguaggio, I)
        '---------------------------------------------------------------------------

        I += 1


    End Sub

End Module
