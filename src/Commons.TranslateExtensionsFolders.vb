Imports System.Resources
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.IO
Imports System.Security.AccessControl

Partial Module Commons




    ''' <summary>
    ''' Relabels the file-type section in the language chosen by OPZ_Linguaggio. All seven
    ''' translations of each entry are written, but only the OPZ_Linguaggio row is read, and it is
    ''' applied to its control immediately. The tables are local and rebuilt on every call, so
    ''' calling again after OPZ_Linguaggio changes relabels everything.
    ''' </summary>
    Public Sub TRADUCI_SEZ_ESTENSIONI()

        ' i counts text entries and ii counts tooltip entries separately, because not every
        ' control gets both. Each block increments its own counter before filling a new slot.
        Dim i As Integer = 0

        ' ii gets its own declaration because the tooltip slots are numbered independently of the
        ' caption slots, even though both start at 0.
        Dim ii As Integer = 0

        ' In this method i reaches 16 and ii reaches 6, and both must stay below Len2. An entry
        ' past index 25 throws. Len1 is the number of language rows and must match the seven rows
        ' written for each entry.
        Dim Len2 As Integer = 26
        Dim Len1 As Integer = 7

        ' Visual Basic array bounds are upper indices, not sizes, so Len1 - 1 and Len2 - 1 give 7
        ' rows (0 to 6) by 26 columns (0 to 25). Any slot that no block fills stays Nothing.
        Dim TR_TEXT(Len1 - 1, Len2 - 1) As String
        ' TR_TOOLTIP has the same shape as TR_TEXT but is indexed by ii, so the two tables fill at
        ' different rates. Here it is filled only up to column 6.
        Dim TR_TOOLTIP(Len1 - 1, Len2 - 1) As String


        ' i is set back to 0 before the first text block, so every text block counts from the same
        ' slot whatever the declaration held.
        i = 0


        ' Rows 0 to 6 are English, Italian, French, German, Spanish, Portuguese and Russian, and
        ' every block below writes them in that order. For example, OPZ_Linguaggio = 1 picks
        ' "ESTENSIONI FILE" for this caption.
        TR_TEXT(0, i) = "EXTENSIONS OF FILES"
        TR_TEXT(1, i) = "ESTENSIONI FILE"
        TR_TEXT(2, i) = "EXTENSIONS DE FICHIERS"
        TR_TEXT(3, i) = "ERWEITERUNGEN VON DATEIEN"
        TR_TEXT(4, i) = "EXTENSIONES DE ARCHIVOS"
        TR_TEXT(5, i) = "EXTENSÕES DE ARQUIVOS"
        TR_TEXT(6, i) = "РАСШИРЕНИЯ ФАЙЛОВ"

        ' This is the first read of OPZ_Linguaggio in the method. The right side is evaluated
        ' before the assignment, so an out-of-range value throws here, before any control has been
        ' relabelled.
        Main.GroupBox_EXT.Text = TR_TEXT(OPZ_Linguaggio, i)

        ' Tooltip slot 0 belongs to the group box. i is also 0 at this point, but the two counters
        ' are not tied to each other.
        ii = 0

        TR_TOOLTIP(0, ii) = "In this section you manage the file extensions to be processed."
        TR_TOOLTIP(1, ii) = "In questa sezione si gestiscono le estensioni dei files da elaborare."
        TR_TOOLTIP(2, ii) = "Dans cette section vous gérez les extensions de fichier à traiter."
        TR_TOOLTIP(3, ii) = "In diesem Abschnitt verwalten Sie die zu verarbeitenden Dateierweiterungen."
        TR_TOOLTIP(4, ii) = "En esta sección administrará las extensiones de archivo que se procesarán."
        TR_TOOLTIP(5, ii) = "Nesta seção você gerencia as extensões de arquivo a serem processadas."
        TR_TOOLTIP(6, ii) = "В этом разделе вы управляете расширениями файлов, которые необходимо обработать."

        ' ToolTip_ALL is a single ToolTip on Main, and SetToolTip keys its text by control. Each
        ' call below therefore attaches text to its own control without touching the others.
        Main.ToolTip_ALL.SetToolTip(Main.GroupBox_EXT, TR_TOOLTIP(OPZ_Linguaggio, ii))


        ' Slot 1. Each text block follows the same steps: advance i, write all seven rows, then
        ' read back row OPZ_Linguaggio for one control.
        i = i + 1
        TR_TEXT(0, i) = "No filter applied. (All files)"
        TR_TEXT(1, i) = "Nessun filtro applicato. (Tutti i file)"
        TR_TEXT(2, i) = "Aucun filtre appliqué. (Tous les fichiers)"
        TR_TEXT(3, i) = "Kein Filter angewendet. (Alle Dateien)"
        TR_TEXT(4, i) = "No se aplicó filtro. (Todos los archivos)"
        TR_TEXT(5, i) = "Nenhum filtro aplicado. (Todos os arquivos)"
        TR_TEXT(6, i) = "Фильтр не применяется. (Все файлы)"
        Main.RadioButton_ALL_file.Text = TR_TEXT(OPZ_Linguaggio, i)


        ' ii = 1. Text and tooltip slots have the same numbers up to the Clear button. They drift
        ' apart afterwards, because the SF_ category blocks add captions with no TR_TOOLTIP entry.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "All files: *.*"
        TR_TOOLTIP(1, ii) = "Tutti i file: *.*"
        TR_TOOLTIP(2, ii) = "Tous les fichiers: *.*"
        TR_TOOLTIP(3, ii) = "Alle Dateien: *.*"
        TR_TOOLTIP(4, ii) = "Todos los archivos: *.*"
        TR_TOOLTIP(5, ii) = "Todos os arquivos: *.*"
        TR_TOOLTIP(6, ii) = "Все файлы: *.*"
        ' The "*.*" pattern is the same in every row; only the words before it change per
        ' language.
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_ALL_file, TR_TOOLTIP(OPZ_Linguaggio, ii))

        ' Slot 2 is the common-extensions choice. Its tooltip comes from the category labels below
        ' rather than from fixed strings.
        i = i + 1
        TR_TEXT(0, i) = "Most common extensions by type."
        TR_TEXT(1, i) = "Estensioni comuni per tipologia."
        TR_TEXT(2, i) = "Extensions les plus courantes par type."
        TR_TEXT(3, i) = "Häufigste Erweiterungen nach Typ."
        TR_TEXT(4, i) = "Extensiones más comunes por tipo."
        TR_TEXT(5, i) = "Extensões mais comuns por tipo."
        TR_TEXT(6, i) = "Наиболее распространенные расширения по типу."
        Main.RadioButton_COMMON.Text = TR_TEXT(OPZ_Linguaggio, i)


        ' ii = 2. This slot receives the joined category names instead of seven separate
        ' translations.
        ii = ii + 1
        ' Str receives the joined list. For example, if an earlier call set the SF_ labels to
        ' English, it reads "Audio files-Backup files-DVD/CD-Compressed
        ' archives-Documents-Executables and system-Images-Temporary files-Video files". That is
        ' the order the controls are listed in, not the order they are relabelled below.
        Dim Str As String = ""
        ' The SF_ labels read here are relabelled further down in this same method. This line
        ' therefore joins their text as it stands before the call, which is the previous language
        ' or the designer text on the first run. Moving this block below those assignments changes
        ' which language the tooltip shows. SF_frequenti is not part of this list.
        Str = Main.SF_audio.Text & "-" & Main.SF_backup.Text & "-" &
        Main.SF_cd_dvd.Text & "-" &
        Main.SF_compressi.Text & "-" &
        Main.SF_documenti.Text & "-" &
        Main.SF_exe_sys.Text & "-" &
        Main.SF_immagini.Text & "-" &
        Main.SF_temp.Text & "-" &
        Main.SF_video.Text


        ' One string fills every row because it is built from the control labels themselves, not
        ' from fixed translations.
        TR_TOOLTIP(0, ii) = Str
        ' Rows 1 to 6 get the same text as row 0, so the lookup returns Str whichever language is
        ' selected.
        TR_TOOLTIP(1, ii) = Str
        TR_TOOLTIP(2, ii) = Str
        TR_TOOLTIP(3, ii) = Str
        TR_TOOLTIP(4, ii) = Str
        TR_TOOLTIP(5, ii) = Str
        TR_TOOLTIP(6, ii) = Str

        ' The index must still be within 0 to 6 even though every row holds the same string; a
        ' value outside that range throws here as it would anywhere else.
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_COMMON, TR_TOOLTIP(OPZ_Linguaggio, ii))


        ' Slot 3 is the caption for the custom-extensions choice.
        i = i + 1
        TR_TEXT(0, i) = "Custom extensions."
        TR_TEXT(1, i) = "Estensioni personalizzate."
        TR_TEXT(2, i) = "Extensions personnalisées."
        TR_TEXT(3, i) = "Benutzerdefinierte Erweiterungen."
        TR_TEXT(4, i) = "Extensiones personalizadas."
        TR_TEXT(5, i) = "Extensões personalizadas."
        TR_TEXT(6, i) = "Пользовательские расширения."
        Main.RadioButton_CUSTOM.Text = TR_TEXT(OPZ_Linguaggio, i)


        ' ii = 3. The comma hint is part of each translation, so every row carries its own wording
        ' of it.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Custom extensions. Use the comma to separate them."
        TR_TOOLTIP(1, ii) = "Estensioni personalizzate. Usa la virgola per separarle."
        TR_TOOLTIP(2, ii) = "Extensions personnalisées. Utilisez la virgule pour les séparer."
        TR_TOOLTIP(3, ii) = "Benutzerdefinierte Erweiterungen. Verwenden Sie das Komma, um sie zu trennen."
        TR_TOOLTIP(4, ii) = "Extensiones personalizadas. Usa la coma para separarlas."
        TR_TOOLTIP(5, ii) = "Extensões personalizadas. Use a vírgula para separá-las."
        TR_TOOLTIP(6, ii) = "Пользовательские расширения. Используйте запятую, чтобы отделить их."
        ' RadioButton is a Control, so unlike the toolbar buttons that follow, its tooltip goes
        ' through ToolTip_ALL.SetToolTip.
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_CUSTOM, TR_TOOLTIP(OPZ_Linguaggio, ii))


        ' Slot 4 starts the three toolbar buttons (Load, Save, Clear), whose captions are written
        ' to each button's Text.
        i = i + 1
        TR_TEXT(0, i) = "Load"
        TR_TEXT(1, i) = "Carica"
        TR_TEXT(2, i) = "Charger"
        TR_TEXT(3, i) = "Laden"
        TR_TEXT(4, i) = "Sube"
        TR_TEXT(5, i) = "Carregar"
        TR_TEXT(6, i) = "Загрузить"
        Main.ToolStripButton_load_EXT.Text = TR_TEXT(OPZ_Linguaggio, i)


        ' ii = 4 pairs with text slot 4. The pairing of equal numbers holds up to the Clear button
        ' at slot 6.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Load the extensions saved by the user."
        TR_TOOLTIP(1, ii) = "Carica le estensioni salvate dall'utente."
        TR_TOOLTIP(2, ii) = "Chargez les extensions sauvegardées par l'utilisateur."
        TR_TOOLTIP(3, ii) = "Laden Sie die vom Benutzer gespeicherten Erweiterungen."
        TR_TOOLTIP(4, ii) = "Cargue las extensiones guardadas por el usuario."
        TR_TOOLTIP(5, ii) = "Carregue as extensões salvas pelo usuário."
        TR_TOOLTIP(6, ii) = "Загрузите расширения, сохраненные пользователем."
        ' ToolTip.SetToolTip only accepts a Control, and ToolStrip buttons are not Controls. Their
        ' tooltip is therefore set through ToolTipText instead.
        Main.ToolStripButton_load_EXT.ToolTipText = TR_TOOLTIP(OPZ_Linguaggio, ii)


        ' Slot 5 is the Save caption.
        i = i + 1
        TR_TEXT(0, i) = "Save"
        TR_TEXT(1, i) = "Salva"
        TR_TEXT(2, i) = "Enregistrer"
        TR_TEXT(3, i) = "Speichern"
        TR_TEXT(4, i) = "Guardar"
        TR_TEXT(5, i) = "Salve"
        TR_TEXT(6, i) = "Сохранить"
        Main.ToolStripButton_save_EXT.Text = TR_TEXT(OPZ_Linguaggio, i)


        ' ii = 5. As with Load, the Save tooltip is written to the button's own ToolTipText
        ' property.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Save the extensions set by the user in the box below."
        TR_TOOLTIP(1, ii) = "Salva le estensioni impostate dall'utente nella casella sottostante."
        TR_TOOLTIP(2, ii) = "Enregistrez les extensions définies par l'utilisateur dans la zone ci-dessous."
        TR_TOOLTIP(3, ii) = "Speichern Sie die vom Benutzer festgelegten Erweiterungen im Feld unten."
        TR_TOOLTIP(4, ii) = "Guarde las extensiones establecidas por el usuario en el cuadro a continuación."
        TR_TOOLTIP(5, ii) = "Salve as extensões definidas pelo usuário na caixa abaixo."
        TR_TOOLTIP(6, ii) = "Сохранить набор расширений пользователя в поле ниже."
        Main.ToolStripButton_save_EXT.ToolTipText = TR_TOOLTIP(OPZ_Linguaggio, ii)


        ' Slot 6 is the last slot where the text and tooltip indices are equal.
        i = i + 1
        ' These seven "Clear" strings are repeated for ToolStripButton_RemALL in
        ' TRADUCI_SEZ_CARTELLE. Editing one table leaves the other unchanged.
        TR_TEXT(0, i) = "Clear"
        TR_TEXT(1, i) = "Cancella"
        TR_TEXT(2, i) = "Clair"
        TR_TEXT(3, i) = "Klar"
        TR_TEXT(4, i) = "Eliminar"
        TR_TEXT(5, i) = "Apague"
        TR_TEXT(6, i) = "Ясно"
        Main.ToolStripButton_clean_EXT.Text = TR_TEXT(OPZ_Linguaggio, i)


        ' ii = 6 is the highest tooltip slot in this method. The category tooltips further down
        ' are built from the extension lists and do not pass through TR_TOOLTIP.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Delete the extensions in the box below."
        TR_TOOLTIP(1, ii) = "Cancella le estensioni nel riquadro sottostante."
        TR_TOOLTIP(2, ii) = "Supprimez les extensions dans la case ci-dessous."
        TR_TOOLTIP(3, ii) = "Löschen Sie die Erweiterungen im Feld unten."
        TR_TOOLTIP(4, ii) = "Elimine las extensiones en el cuadro a continuación."
        TR_TOOLTIP(5, ii) = "Exclua as extensões na caixa abaixo."
        TR_TOOLTIP(6, ii) = "Удалите расширения в поле ниже."
        Main.ToolStripButton_clean_EXT.ToolTipText = TR_TOOLTIP(OPZ_Linguaggio, ii)


        ' Slot 7 starts the category labels, SF_frequenti through SF_cd_dvd. From here on i keeps
        ' moving ahead while ii stays at 6.
        i = i + 1
        TR_TEXT(0, i) = "Most frequent extensions"
        TR_TEXT(1, i) = "Estensioni più frequenti"
        TR_TEXT(2, i) = "Extensions les plus fréquentes"
        TR_TEXT(3, i) = "Häufigste Erweiterungen"
        TR_TEXT(4, i) = "Extensiones más frecuentes"
        TR_TEXT(5, i) = "Extensões mais frequentes"
        TR_TEXT(6, i) = "Наиболее частые расширения"
        Main.SF_frequenti.Text = TR_TEXT(OPZ_Linguaggio, i)

        ' The preview keeps 1 + Len/4 characters and always ends in "[...]". The "/" gives a
        ' Double, which is rounded half to even when passed to Left as an Integer. So 40
        ' characters keep 11, 42 give 11.5 and keep 12, and 10 give 3.5 and keep 4. A Nothing or
        ' empty list has length 0, so the tooltip is just "[...]". The same formula is repeated
        ' for every category below.
        Main.ToolTip_ALL.SetToolTip(Main.SF_frequenti, Left(Estensioni_F_FREQUENTI, 1 + Len(Estensioni_F_FREQUENTI) / 4) & "[...]")


        ' Slot 8 is backup files.
        i = i + 1
        TR_TEXT(0, i) = "Backup files"
        TR_TEXT(1, i) = "File di backup"
        TR_TEXT(2, i) = "Fichiers de sauvegarde"
        TR_TEXT(3, i) = "Backup-Dateien"
        TR_TEXT(4, i) = "Archivo de respaldo"
        TR_TEXT(5, i) = "Arquivo de backup"
        TR_TEXT(6, i) = "Резервный файл"
        ' Each SF_ label set from here down is read back into Str on the next call, and that is
        ' how the common-extensions tooltip catches up. For example, after switching from Italian
        ' to English, the first call leaves that tooltip in Italian and a second call shows it in
        ' English.
        Main.SF_backup.Text = TR_TEXT(OPZ_Linguaggio, i)

        ' The tooltip shows the start of Estensioni_F_BACKUP rather than a translation, so it
        ' reads the same for every OPZ_Linguaggio. Passing the Double produced by "/" to Left's
        ' Integer parameter relies on implicit narrowing, which Visual Basic allows only with
        ' Option Strict Off.
        Main.ToolTip_ALL.SetToolTip(Main.SF_backup, Left(Estensioni_F_BACKUP, 1 + Len(Estensioni_F_BACKUP) / 4) & "[...]")


        ' Slot 9 is audio files.
        i = i + 1
        TR_TEXT(0, i) = "Audio files"
        TR_TEXT(1, i) = "File audio"
        TR_TEXT(2, i) = "Fichiers audio"
        TR_TEXT(3, i) = "AudioDateien"
        TR_TEXT(4, i) = "Archivos de audio"
        TR_TEXT(5, i) = "Arquivos de áudio"
        TR_TEXT(6, i) = "Аудио файлы"
        Main.SF_audio.Text = TR_TEXT(OPZ_Linguaggio, i)


        ' For example, a 100-character Estensioni_F_AUDIO keeps 1 + 25 = 26 characters and then
        ' adds "[...]", giving 31 characters in all.
        Main.ToolTip_ALL.SetToolTip(Main.SF_audio, Left(Estensioni_F_AUDIO, 1 + Len(Estensioni_F_AUDIO) / 4) & "[...]")

        ' Slot 10 is video files.
        i = i + 1
        TR_TEXT(0, i) = "Video files"
        TR_TEXT(1, i) = "File video"
        TR_TEXT(2, i) = "Fichiers vidéo"
        TR_TEXT(3, i) = "VideoDateien"
        TR_TEXT(4, i) = "Archivos de vídeo"
        TR_TEXT(5, i) = "Arquivos de vídeo"
        TR_TEXT(6, i) = "Видеофайлы"
        Main.SF_video.Text = TR_TEXT(OPZ_Linguaggio, i)

        ' The same preview rule applies to Estensioni_F_VIDEO. At length 1 the count is 1.25,
        ' which rounds to 1, so the single character is kept.
        Main.ToolTip_ALL.SetToolTip(Main.SF_video, Left(Estensioni_F_VIDEO, 1 + Len(Estensioni_F_VIDEO) / 4) & "[...]")

        ' Slot 11. The English, French and German rows all say "Images", but each row must still
        ' be written, since a row left empty would read back as Nothing.
        i = i + 1
        TR_TEXT(0, i) = "Images"
        TR_TEXT(1, i) = "Immagini"
        TR_TEXT(2, i) = "Images"
        TR_TEXT(3, i) = "Images"
        TR_TEXT(4, i) = "Imágenes"
        TR_TEXT(5, i) = "Imagens"
        TR_TEXT(6, i) = "Изображения"
        Main.SF_immagini.Text = TR_TEXT(OPZ_Linguaggio, i)

        Main.ToolTip_ALL.SetToolTip(Main.SF_immagini, Left(Estensioni_F_IMMAGINI, 1 + Len(Estensioni_F_IMMAGINI) / 4) & "[...]")

        ' Slot 12 is temporary files.
        i = i + 1
        TR_TEXT(0, i) = "Temporary files"
        TR_TEXT(1, i) = "File temporanei"
        TR_TEXT(2, i) = "Fichiers temporaires"
        TR_TEXT(3, i) = "Temporäre Dateien"
        TR_TEXT(4, i) = "Archivos temporales"
        TR_TEXT(5, i) = "Arquivos temporários"
        TR_TEXT(6, i) = "Временные файлы"
        Main.SF_temp.Text = TR_TEXT(OPZ_Linguaggio, i)

        Main.ToolTip_ALL.SetToolTip(Main.SF_temp, Left(Estensioni_F_TEMP, 1 + Len(Estensioni_F_TEMP) / 4) & "[...]")

        ' Slot 13 is documents.
        i = i + 1
        TR_TEXT(0, i) = "Documents"
        TR_TEXT(1, i) = "Documenti"
        TR_TEXT(2, i) = "Documents"
        TR_TEXT(3, i) = "Dokumenten"
        TR_TEXT(4, i) = "Documentos"
        TR_TEXT(5, i) = "Documentos"
        TR_TEXT(6, i) = "Документы"
        Main.SF_documenti.Text = TR_TEXT(OPZ_Linguaggio, i)

        Main.ToolTip_ALL.SetToolTip(Main.SF_documenti, Left(Estensioni_F_DOCUMENTI, 1 + Len(Estensioni_F_DOCUMENTI) / 4) & "[...]")

        ' Slot 14 is compressed archives.
        i = i + 1
        TR_TEXT(0, i) = "Compressed archives"
        TR_TEXT(1, i) = "Archivi compressi"
        TR_TEXT(2, i) = "Archives compressées"
        TR_TEXT(3, i) = "Komprimierten Archiven"
        TR_TEXT(4, i) = "Archivos comprimidos"
        TR_TEXT(5, i) = "Arquivos compactados"
        TR_TEXT(6, i) = "Сжатые архивы"
        Main.SF_compressi.Text = TR_TEXT(OPZ_Linguaggio, i)

        Main.ToolTip_ALL.SetToolTip(Main.SF_compressi, Left(Estensioni_F_COMPRESSI, 1 + Len(Estensioni_F_COMPRESSI) / 4) & "[...]")

        ' Slot 15 is executables and system files.
        i = i + 1
        TR_TEXT(0, i) = "Executables and system"
        TR_TEXT(1, i) = "Eseguibili e sistema"
        TR_TEXT(2, i) = "Exécutables et système"
        TR_TEXT(3, i) = "Ausführbare Dateien und System"
        TR_TEXT(4, i) = "Ejecutables y del sistema"
        TR_TEXT(5, i) = "Executáveis e do sistema"
        TR_TEXT(6, i) = "Исполняемые и системы"
        Main.SF_exe_sys.Text = TR_TEXT(OPZ_Linguaggio, i)

        Main.ToolTip_ALL.SetToolTip(Main.SF_exe_sys, Left(Estensioni_F_EXE_SYS, 1 + Len(Estensioni_F_EXE_SYS) / 4) & "[...]")

        ' Slot 16 is the last text slot. "DVD/CD" is identical in every row but is written seven
        ' times so that any OPZ_Linguaggio from 0 to 6 finds a string. With i at 16 and Len2 = 26,
        ' columns 17 to 25 remain free for new entries.
        i = i + 1
        TR_TEXT(0, i) = "DVD/CD"
        TR_TEXT(1, i) = "DVD/CD"
        TR_TEXT(2, i) = "DVD/CD"
        TR_TEXT(3, i) = "DVD/CD"
        TR_TEXT(4, i) = "DVD/CD"
        TR_TEXT(5, i) = "DVD/CD"
        TR_TEXT(6, i) = "DVD/CD"
        Main.SF_cd_dvd.Text = TR_TEXT(OPZ_Linguaggio, i)

        ' This last call, like the other SF_ tooltips, carries no language text of its own. A
        ' language change alone therefore leaves these previews as they were.
        Main.ToolTip_ALL.SetToolTip(Main.SF_cd_dvd, Left(Estensioni_F_CD_DVD, 1 + Len(Estensioni_F_CD_DVD) / 4) & "[...]")

    End Sub


    ''' <summary>
    ''' Relabels the folder section the same way as TRADUCI_SEZ_ESTENSIONI. It uses the same
    ''' language rows and the same 0 to 6 limit on OPZ_Linguaggio, with the tables again rebuilt on
    ''' each call.
    ''' </summary>
    Public Sub TRADUCI_SEZ_CARTELLE()

        ' The counters work as in the extension section: i numbers captions and ii numbers
        ' tooltips, and each is advanced before its block writes.
        Dim i As Integer = 0

        Dim ii As Integer = 0

        ' Here i reaches 9 and ii reaches 10, and any new entry must keep both below Len2.
        Dim Len2 As Integer = 17
        ' Seven language rows again, in the same order as the extension section.
        Dim Len1 As Integer = 7

        ' These bounds give 7 rows by 17 columns. With i ending at 9 and ii at 10, TR_TEXT has
        ' room for 7 more captions and TR_TOOLTIP for 6 more before Len2 must grow.
        Dim TR_TEXT(Len1 - 1, Len2 - 1) As String
        Dim TR_TOOLTIP(Len1 - 1, Len2 - 1) As String


        i = 0

        ' Slot 0 is the folder group box heading. It is already in capitals in every row, so
        ' unlike the log and dashboard headings it is not passed through ToUpper.
        TR_TEXT(0, i) = "FOLDERS"
        TR_TEXT(1, i) = "CARTELLE"
        TR_TEXT(2, i) = "DOSSIERS"
        TR_TEXT(3, i) = "QUELLORDNER"
        TR_TEXT(4, i) = "CARPETAS"
        TR_TEXT(5, i) = "PASTAS"
        TR_TEXT(6, i) = "СКОРОСШИВАТЕЛИ"

        ' As in the other method, this first lookup throws on an out-of-range OPZ_Linguaggio
        ' before any control is changed.
        Main.GroupBox_FOLDERS.Text = TR_TEXT(OPZ_Linguaggio, i)

        ' ii = 0 is the group box tooltip.
        ii = 0

        TR_TOOLTIP(0, ii) = "In this section you manage the source and destination folders of the files."
        TR_TOOLTIP(1, ii) = "In questa sezione si gestiscono le cartelle di origine e di destinazione dei files."
        TR_TOOLTIP(2, ii) = "Dans cette section vous gérez les dossiers source et cible des fichiers."
        TR_TOOLTIP(3, ii) = "In diesem Abschnitt verwalten Sie die Quell- und Zielordner der Dateien."
        TR_TOOLTIP(4, ii) = "En esta sección administrará las carpetas de origen y destino de los archivos."
        TR_TOOLTIP(5, ii) = "Nesta seção você gerencia as pastas de origem e destino dos arquivos."
        TR_TOOLTIP(6, ii) = "В этом разделе вы управляете исходной и целевой папками файлов."

        Main.ToolTip_ALL.SetToolTip(Main.GroupBox_FOLDERS, TR_TOOLTIP(OPZ_Linguaggio, ii))

        ' Slot 1 is the source-folder box caption, which also supplies that box's tooltip below.
        i = i + 1
        TR_TEXT(0, i) = "Select source folders:"
        TR_TEXT(1, i) = "Seleziona cartelle di origine:"
        TR_TEXT(2, i) = "Sélectionnez les dossiers de source:"
        TR_TEXT(3, i) = "Wählen Sie die Quellordner:"
        TR_TEXT(4, i) = "Seleccione las carpetas de fuentes:"
        TR_TEXT(5, i) = "Selecione pastas de origem:"
        TR_TEXT(6, i) = "Выберите исходные папки:"
        Main.GroupBox3.Text = TR_TEXT(OPZ_Linguaggio, i)
        ' TrimEnd(":") takes the string as the Char ':' and drops every trailing colon before the
        ' period is added. "Select source folders:" becomes the tooltip "Select source folders.",
        ' while the label keeps its colon.
        Main.ToolTip_ALL.SetToolTip(Main.GroupBox3, TR_TEXT(OPZ_Linguaggio, i).TrimEnd(":") & ".")

        ' ii = 1 is the source list tooltip. ListBox_Folders is a Control, so it goes through
        ' ToolTip_ALL.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "List of source folders. (Double click to open. Right button for full path)."
        TR_TOOLTIP(1, ii) = "Elenco cartelle di origine. (Doppio click per aprire.  Tasto destro per percorso completo)."
        TR_TOOLTIP(2, ii) = "Liste des dossiers sources. (Double-cliquez pour ouvrir. Bouton droit pour le chemin complet)."
        TR_TOOLTIP(3, ii) = "Liste der Quellordner. (Zum Öffnen doppelklicken. Rechte Maustaste für vollständigen Pfad)."
        TR_TOOLTIP(4, ii) = "Lista de carpetas de origen. (Haga doble clic para abrir. Botón derecho para la ruta completa)."
        TR_TOOLTIP(5, ii) = "Lista de pastas de origem. (Clique duas vezes para abrir. Botão direito para o caminho completo)."
        TR_TOOLTIP(6, ii) = "Список исходных папок. (Двойной щелчок, чтобы открыть. Правая кнопка для полного пути)."

        Main.ToolTip_ALL.SetToolTip(Main.ListBox_Folders, TR_TOOLTIP(OPZ_Linguaggio, ii))


        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Full path of the selected folder."
        TR_TOOLTIP(1, ii) = "Percorso completo della cartella selezionata."
        TR_TOOLTIP(2, ii) = "Chemin complet du dossier sélectionné."
        TR_TOOLTIP(3, ii) = "Vollständiger Pfad des ausgewählten Ordners."
        TR_TOOLTIP(4, ii) = "Ruta completa de la carpeta seleccionada."
        TR_TOOLTIP(5, ii) = "Caminho completo da pasta selecionada."
        TR_TOOLTIP(6, ii) = "Полный путь к выбранной папке."

        ' ii = 3. From here each button writes its tooltip block before its text block. The two
        ' tables and counters are separate, so the order within a pair changes no result.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Add a folder."
        TR_TOOLTIP(1, ii) = "Aggiungi una cartella."
        TR_TOOLTIP(2, ii) = "Ajouter dossier."
        TR_TOOLTIP(3, ii) = "Ordner hinzufügen."
        TR_TOOLTIP(4, ii) = "Agrega una carpeta."
        TR_TOOLTIP(5, ii) = "Adicione uma pasta."
        TR_TOOLTIP(6, ii) = "Добавить папку."
        Main.ToolStripButton_ADD.ToolTipText = TR_TOOLTIP(OPZ_Linguaggio, ii)

        ' Slot 2 is the Add caption. Because i moves only for captions, it lags ii here (2 against
        ' 3).
        i = i + 1
        TR_TEXT(0, i) = "Add"
        TR_TEXT(1, i) = "Aggiungi"
        TR_TEXT(2, i) = "Ajouter"
        TR_TEXT(3, i) = "Hinzufügen"
        TR_TEXT(4, i) = "Agregar"
        TR_TEXT(5, i) = "Adicionar"
        TR_TEXT(6, i) = "Добавить"
        Main.ToolStripButton_ADD.Text = TR_TEXT(OPZ_Linguaggio, i)

        ' ii = 4 is the tooltip for removing the selected folder.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Remove the selected folder."
        TR_TOOLTIP(1, ii) = "Rimuovi la cartella selezionata."
        TR_TOOLTIP(2, ii) = "Supprimer le dossier sélectionné."
        TR_TOOLTIP(3, ii) = "Entfernen Sie den ausgewählten Ordner."
        TR_TOOLTIP(4, ii) = "Eliminar la carpeta seleccionada."
        TR_TOOLTIP(5, ii) = "Remova a pasta selecionada."
        TR_TOOLTIP(6, ii) = "Удалить выбранную папку."
        Main.ToolStripButton_REMOVE.ToolTipText = TR_TOOLTIP(OPZ_Linguaggio, ii)

        ' Slot 3 is the Remove caption.
        i = i + 1
        TR_TEXT(0, i) = "Remove"
        TR_TEXT(1, i) = "Rimuovi"
        TR_TEXT(2, i) = "Supprimer"
        TR_TEXT(3, i) = "Entfernen"
        TR_TEXT(4, i) = "Quitar"
        TR_TEXT(5, i) = "Remover"
        TR_TEXT(6, i) = "Удалить"
        Main.ToolStripButton_REMOVE.Text = TR_TEXT(OPZ_Linguaggio, i)


        ' ii = 5 is the tooltip for opening the selected folder.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Open the selected folder."
        TR_TOOLTIP(1, ii) = "Apri la cartella selezionata."
        TR_TOOLTIP(2, ii) = "Ouvrez le dossier sélectionné."
        TR_TOOLTIP(3, ii) = "Öffnen Sie den ausgewählten Ordner."
        TR_TOOLTIP(4, ii) = "Abre la carpeta seleccionada."
        TR_TOOLTIP(5, ii) = "Abra a pasta selecionada."
        TR_TOOLTIP(6, ii) = "Откройте выбранную папку."
        Main.ToolStripButton_OPEN.ToolTipText = TR_TOOLTIP(OPZ_Linguaggio, ii)

        ' Slot 4 is the Open caption for ToolStripButton_OPEN.
        i = i + 1
        TR_TEXT(0, i) = "Open"
        TR_TEXT(1, i) = "Apri"
        TR_TEXT(2, i) = "Ouvrir"
        TR_TEXT(3, i) = "Öffnen"
        TR_TEXT(4, i) = "Abrir"
        TR_TEXT(5, i) = "Abrir"
        TR_TEXT(6, i) = "Открыть"
        Main.ToolStripButton_OPEN.Text = TR_TEXT(OPZ_Linguaggio, i)

        ' ii = 6 is the tooltip for ToolStripButton14.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Open this folder."
        TR_TOOLTIP(1, ii) = "Apri questa cartella."
        TR_TOOLTIP(2, ii) = "Ouvrez ce dossier."
        TR_TOOLTIP(3, ii) = "Öffnen Sie diesen Ordner."
        TR_TOOLTIP(4, ii) = "Abre esta carpeta."
        TR_TOOLTIP(5, ii) = "Abra esta pasta."
        TR_TOOLTIP(6, ii) = "Откройте эту папку."
        ' ToolStripButton14 has its own text and tooltip entries, separate from
        ' ToolStripButton_OPEN even where the words match. Changing one does not change the other.
        Main.ToolStripButton14.ToolTipText = TR_TOOLTIP(OPZ_Linguaggio, ii)

        ' Slot 5 is the caption for ToolStripButton14.
        i = i + 1
        TR_TEXT(0, i) = "Open"
        TR_TEXT(1, i) = "Apri"
        TR_TEXT(2, i) = "Ouvrir"
        TR_TEXT(3, i) = "Öffnen"
        TR_TEXT(4, i) = "Abrir"
        TR_TEXT(5, i) = "Abrir"
        TR_TEXT(6, i) = "Открыть."
        Main.ToolStripButton14.Text = TR_TEXT(OPZ_Linguaggio, i)


        ' ii = 7 is the tooltip for removing every folder in the list.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Remove all the folders in the list."
        TR_TOOLTIP(1, ii) = "Rimuovi tutte le cartella della lista."
        TR_TOOLTIP(2, ii) = "Supprimez tous les dossiers de la liste."
        TR_TOOLTIP(3, ii) = "Entfernen Sie alle Ordner in der Liste."
        TR_TOOLTIP(4, ii) = "Eliminar todas las carpetas de la lista."
        TR_TOOLTIP(5, ii) = "Remova todas as pastas da lista."
        TR_TOOLTIP(6, ii) = "Удалите все папки в списке."
        Main.ToolStripButton_RemALL.ToolTipText = TR_TOOLTIP(OPZ_Linguaggio, ii)

        ' Slot 6 is the caption for ToolStripButton_RemALL.
        i = i + 1
        TR_TEXT(0, i) = "Clear"
        TR_TEXT(1, i) = "Cancella"
        TR_TEXT(2, i) = "Clair"
        TR_TEXT(3, i) = "Klar"
        TR_TEXT(4, i) = "Eliminar"
        TR_TEXT(5, i) = "Apague"
        TR_TEXT(6, i) = "Ясно"
        Main.ToolStripButton_RemALL.Text = TR_TEXT(OPZ_Linguaggio, i)

        ' Slot 7 is the destination-folder box caption, which is also reused as that box's
        ' tooltip.
        i = i + 1
        TR_TEXT(0, i) = "Select destination folder:"
        TR_TEXT(1, i) = "Seleziona cartella di destinazione:"
        TR_TEXT(2, i) = "Sélectionnez le dossier de destination:"
        TR_TEXT(3, i) = "Zielordner auswählen:"
        TR_TEXT(4, i) = "Seleccione la carpeta de destino:"
        TR_TEXT(5, i) = "Selecione a pasta de destino:"
        TR_TEXT(6, i) = "Выберите папку назначения:"
        Main.GroupBox4.Text = TR_TEXT(OPZ_Linguaggio, i)
        ' Unlike the source-folder box, this tooltip reuses the label text unchanged, colon
        ' included.
        Main.ToolTip_ALL.SetToolTip(Main.GroupBox4, TR_TEXT(OPZ_Linguaggio, i))

        ' ii = 8 is the tooltip for ToolStripButton13.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Browse folders."
        TR_TOOLTIP(1, ii) = "Sfoglia cartelle."
        TR_TOOLTIP(2, ii) = "Parcourir les dossiers."
        TR_TOOLTIP(3, ii) = "Ordner durchsuchen."
        TR_TOOLTIP(4, ii) = "Examinar carpetas."
        TR_TOOLTIP(5, ii) = "Procure pastas."
        TR_TOOLTIP(6, ii) = "Просматривайте папки."
        Main.ToolStripButton13.ToolTipText = TR_TOOLTIP(OPZ_Linguaggio, ii)

        ' Slot 8. Five rows keep "Set"; only the Italian and Portuguese rows differ. All seven
        ' must still be written for the lookup to find a value.
        i = i + 1
        TR_TEXT(0, i) = "Set"
        TR_TEXT(1, i) = "Imposta"
        TR_TEXT(2, i) = "Set"
        TR_TEXT(3, i) = "Set"
        TR_TEXT(4, i) = "Set"
        TR_TEXT(5, i) = "Definir"
        TR_TEXT(6, i) = "Set"
        Main.ToolStripButton13.Text = TR_TEXT(OPZ_Linguaggio, i)

        ' ii = 9. Cartella_Dest_Label is a Control, so its tooltip goes through ToolTip_ALL like
        ' the group boxes.
        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Path of the destination folder. (Double click to open)."
        TR_TOOLTIP(1, ii) = "Percorso della cartella di destinazione. (Doppio click per aprire)."
        TR_TOOLTIP(2, ii) = "Chemin du dossier de destination. (Double-cliquez pour ouvrir)."
        TR_TOOLTIP(3, ii) = "Pfad zum Zielordner. (Zum Öffnen doppelklicken)."
        TR_TOOLTIP(4, ii) = "Ruta a la carpeta de destino. (Doble clic para abrir)."
        TR_TOOLTIP(5, ii) = "Caminho para a pasta de destino. (Clique duas vezes para abrir)."
        TR_TOOLTIP(6, ii) = "Путь к папке назначения.(Дважды щелкните, чтобы открыть)."
        Main.ToolTip_ALL.SetToolTip(Main.Cartella_Dest_Label, TR_TOOLTIP(OPZ_Linguaggio, ii))

        ' Slot 9 is the last caption slot in this method.
        i = i + 1
        TR_TEXT(0, i) = "Remaining folders:"
        TR_TEXT(1, i) = "Cartelle rimanenti:"
        TR_TEXT(2, i) = "Dossiers restants:"
        TR_TEXT(3, i) = "Verbleibende Ordner:"
        TR_TEXT(4, i) = "Carpetas restantes:"
        TR_TEXT(5, i) = "Pastas restantes:"
        TR_TEXT(6, i) = "Оставшиеся папки:"
        ' Label8 shows the caption with its colon. Its tooltip below is a separate TR_TOOLTIP
        ' entry (ii = 10, the last slot) that uses the same wording.
        Main.Label8.Text = TR_TEXT(OPZ_Linguaggio, i)

        ii = ii + 1
        TR_TOOLTIP(0, ii) = "Remaining folders:"
        TR_TOOLTIP(1, ii) = "Cartelle rimanenti:"
        TR_TOOLTIP(2, ii) = "Dossiers restants:"
        TR_TOOLTIP(3, ii) = "Verbleibende Ordner:"
        TR_TOOLTIP(4, ii) = "Carpetas restantes:"
        TR_TOOLTIP(5, ii) = "Pastas restantes:"
        TR_TOOLTIP(6, ii) = "Оставшиеся папки:"
        ' Same colon-to-period conversion as the source-folder box, so "Remaining folders:" shows
        ' as "Remaining folders.". A trailing colon in a new translation is dropped the same way.
        Main.ToolTip_ALL.SetToolTip(Main.Label8, TR_TOOLTIP(OPZ_Linguaggio, ii).TrimEnd(":") & ".")


    End Sub

End Module
