
' Connects to a running Solid Edge session and copies styles from a chosen template document into
' target documents. On load, the active document's type decides the mode: the open assembly or
' part is styled, or a drop list for files is shown. A run copies the template to a temporary file
' and opens that copy as the source. It then passes each target with one shared settings object to
' CModellStyler and calls Update. The fields objApp, objActiveDoc, source and destination hold the
' COM objects shared by load, the run and closing, and the form closes itself after a completed
' run.
Imports SolidEdgeFramework
Imports SolidEdgeAssembly

Imports SolidEdgeCommunity

Public Class frmModellStyles
    ''' ----------------------------------------------------------------------------------------
    '''  <summary>
    '''  Module Global:       frmModellStyles
    '''  Purpose:             Hauptfenster Anwendung
    ''' </summary>
    ''' ----------------------------------------------------------------------------------------
    Public objApp As SolidEdgeFramework.Application = Nothing    ' Objekt Solid Edge-Anwendung
    ''' <summary>
    ''' Set on load from Solid Edge's active document. At start it is compared with the then-active
    ''' document to detect a switch, and in assembly mode it is the root passed to the walker.
    ''' </summary>
    Dim objActiveDoc As SolidEdgeDocument = Nothing         ' Objekt Solid Edge-Activedokument
    ''' <summary>
    ''' Holds the opened temporary copy of the template for the length of one run. It is closed and
    ''' cleared in the Finally block of the start handler, and released on closing if it is still
    ''' set.
    ''' </summary>
    Dim source As SolidEdgeDocument                         ' Styledokument
    ''' <summary>
    ''' In list mode this is reassigned for every file and closed after saving. In active-document
    ''' mode it points to the open active document, which stays open.
    ''' </summary>
    Dim destination As SolidEdgeDocument                    ' Dokument, in das aus Styledokument übertragen wird
    ''' <summary>
    ''' Replaced in assembly mode by the walker's occurrence list, and then iterated once to style
    ''' each occurrence's document.
    ''' </summary>
    Dim lstOccurences As New List(Of SolidEdgeAssembly.Occurrence)    ' Collection der Baugruppenkomponenten
    ''' <summary>
    ''' Set at start to True when any of the dimension, linear, hatch pattern or fill style settings
    ''' is on.
    ''' </summary>
    Dim other As Boolean = False

    Private Sub frmASMStyles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''' ----------------------------------------------------------------------------------------
        '''  <summary>
        '''  Procedure Name:     frmModelStyles_Load
        '''  Purpose:            Laden des Hauptfensters, Einstellung der Tool-Oberflächenelemente, 
        '''                      Anbindung an Solid Edge
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------

        Dim offset As Integer = 35
        ' A stored template path that no longer exists forces the user to pick one before the form
        ' appears. The picker also opens the options dialog afterwards.
        If Not System.IO.File.Exists(My.Settings.Vorlage) Then
            sbStyleTemplateAuswahl()
        End If

        txtVorlage.Text = My.Settings.Vorlage

        ' Hauptfenstertitel und Version
        If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
            ' Network-deployed installs show the deployment version; otherwise the assembly
            ' version is shown.
            Me.Text = "Modell Styler " & System.Deployment.Application.ApplicationDeployment.CurrentDeployment.CurrentVersion.ToString
        Else
            Me.Text = "Modell Styler " & My.Application.Info.Version.ToString
        End If

        ' Progressbar deaktivieren
        ToolStripProgressBar1.Visible = False

        ' Verbindung zu Solid Edge aufbauen
        SolidEdgeCommunity.OleMessageFilter.Register()
        ' The OLE message filter is registered before the first COM call so that calls Solid Edge
        ' rejects while busy are retried instead of failing. It stays registered until the form
        ' closes.
        objApp = SolidEdgeCommunity.SolidEdgeUtils.Connect(True, True)

        ' Holt Active Dokument und prüft dessen Typ, aktuelles Dokument eingetragen und Start Button aktiviert
        Try
            ' With no document open, reading ActiveDocument raises a COMException, handled below
            ' by switching to the drop list.
            objActiveDoc = TryCast(objApp.ActiveDocument, SolidEdgeDocument)

        Catch notActiveEx As System.Runtime.InteropServices.COMException
            ' bei keinem aktiven Dokument...
            Me.Height = Me.Height + customListView.Height + offset
            customListView.Visible = True
            customListView.Enabled = True
            ToolStripStatusLabel1.Text = My.Resources.Resources.Statusdragfiles
            Exit Sub

        End Try

        ' The document type chooses the mode. Assemblies enable the assembly button, parts and
        ' sheet metal keep it disabled so only the file button applies, and any other type falls
        ' back to the drop list.
        Select Case objActiveDoc.Type
            Case DocumentTypeConstants.igAssemblyDocument, DocumentTypeConstants.igSyncAssemblyDocument
                ' Assemblies show their name through the TrueFilename helper, shortened to 60
                ' characters; parts show FullName directly.
                txtAktuelleDatei.Text = BRINENO.Common.Helper.fnPathShorten(BRINENO.Common.SEHelper.SEFileFunctions.TrueFilename(objActiveDoc), 60)
                customListView.Visible = False
                btnStartASM.Enabled = True
                btnStartASM.Select()
                ToolStripStatusLabel1.Text = My.Resources.Resources.Statusready
            Case DocumentTypeConstants.igPartDocument, _
                DocumentTypeConstants.igSheetMetalDocument, _
                DocumentTypeConstants.igSyncPartDocument, _
                DocumentTypeConstants.igSyncSheetMetalDocument
                txtAktuelleDatei.Text = BRINENO.Common.Helper.fnPathShorten(objActiveDoc.FullName, 60)
                customListView.Visible = False
                btnStartASM.Enabled = False
                btnStartDatei.Select()
                ToolStripStatusLabel1.Text = My.Resources.Resources.Statusready

            Case Else
                ' Same enlargement and status text as the no-document case, for document types
                ' this tool does not style directly.
                Me.Height = Me.Height + customListView.Height + offset
                customListView.Visible = True
                customListView.Enabled = True
                ToolStripStatusLabel1.Text = My.Resources.Resources.Statusdragfiles

        End Select
    End Sub

    Private Sub frmASMStyles_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ''' ----------------------------------------------------------------------------------------
        '''  <summary>
        '''  Procedure Name:     frmModelStyles_Closing
        '''  Purpose:            Aktionen beim Schließen des Hauptfenster
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------

        My.Settings.Vorlage = txtVorlage.Text


        ' COM references are released documents first, then the application. The message filter is
        ' unregistered only after all of them, because it had to stay in place for every COM call
        ' up to here.
        If Not (source Is Nothing) Then
            Marshal.ReleaseComObject(source)
            source = Nothing
        End If

        If Not (destination Is Nothing) Then
            Marshal.ReleaseComObject(destination)
            destination = Nothing
        End If

        If Not (objActiveDoc Is Nothing) Then
            Marshal.ReleaseComObject(objActiveDoc)
            objActiveDoc = Nothing
        End If

        If Not (objApp Is Nothing) Then
            Marshal.ReleaseComObject(objApp)
            objApp = Nothing
        End If

        SolidEdgeCommunity.OleMessageFilter.Unregister()

    End Sub


    ''' <summary>
    ''' UseWaitCursor applies to the form and all its child controls at once.
    ''' </summary>
    Sub sbCursorWait(ByVal waitCursor As Boolean)

        Me.UseWaitCursor = waitCursor

    End Sub


    ''' <summary>
    ''' Both start buttons share this handler; further down, sender decides whether the assembly
    ''' walk runs.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartASM.Click, btnStartDatei.Click
        ''' ----------------------------------------------------------------------------------------
        '''  <summary>
        '''  Procedure Name:     btnStart.OnClick
        '''  Purpose:            Start des Style-Übertragungsprozesses
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------

        Dim stylefile As New System.IO.FileInfo(txtVorlage.Text)
        ' GetTempFileName creates an empty temporary file and returns its path. CopyTo with
        ' overwrite True then replaces it, so the template itself is never opened by the run.
        Dim kopie As String = IO.Path.GetTempFileName()          ' Templatekopie, nach dem Lauf gelöscht
        Dim update As CModellStyler
        Dim ModellStylerSettings As CModellStylerSettings = New CModellStylerSettings
        Dim startTime As Date
        Dim endTime As Date
        Dim duration As TimeSpan

        ' The form is disabled because the loops below call DoEvents, and a second click during a
        ' run would otherwise start the handler again.
        Me.Enabled = False
        sbCursorWait(True)

        Try
            ' Datei als Templatekopie öffnen und an Klasse übergeben
            stylefile = stylefile.CopyTo(kopie, True)
            ' BindToMoniker returns the COM object bound to the copy's path, which becomes the
            ' style source for every target in this run.
            source = Marshal.BindToMoniker(stylefile.FullName)

            ' True when any of the four drawing-related style groups is enabled.
            other = My.Settings.DimensionStyles Or My.Settings.LinearStyles Or _
                My.Settings.HatchPatternStyles Or My.Settings.FillStyles

            ' One settings object is filled once and shared by every CModellStyler in this run, so
            ' a later change to it affects only the styler calls made after that change.
            With ModellStylerSettings
                .DimStylesUpdate = My.Settings.DimensionStyles
                .DimStyleDelete = My.Settings.DimensionStylesDelete
                .DimStyleSet = My.Settings.DimensionStyleSet
                .FaceStylesUpdate = My.Settings.FaceStyles
                .FaceStyleDelete = My.Settings.FaceStyleDelete
                .FaceStyleSet = My.Settings.FaceStyleSet
                .FillStylesUpdate = My.Settings.FillStyles
                .FillStylesDelete = My.Settings.FillStyleDelete
                .HatchPatternStylesUpdate = My.Settings.HatchPatternStyles
                .HatchPatternStylesDelete = My.Settings.HatchPatternStyleDelete
                .LinearStylesUpdate = My.Settings.LinearStyles
                .LinearStylesDelete = My.Settings.LinearStyleDelete
                .ViewStylesUpdate = My.Settings.ViewStyles
                .ViewStyleDelete = My.Settings.ViewStyleDelete
                .ViewStyleSet = My.Settings.ViewStyleSet
                .ViewOrientationSet = My.Settings.OrientationSet
                .ViewOrientation = My.Settings.Orientation
                .UOMUpdate = My.Settings.UOM
                .PPOnSave = My.Settings.PPOnSave

                .StandardDimStyle = My.Settings.StandardDimStyle
                .StandardViewStyle = My.Settings.StandardViewStyle
                .KonstruktionsFaceStyle = My.Settings.KonstruktionFaceStyle
                .GewindeFaceStyle = My.Settings.GewindeFaceStyle
                .SchweißnahtFaceStyle = My.Settings.SchweißnahtFaceStyle

                .HideRefPlanes = My.Settings.HideRefPlanes
                .HideCoordinateSystems = My.Settings.HideCoordinateSystems

            End With


            ' The mode is chosen by the list's visibility as set on load, not by its item count.
            ' With an empty list the loop does nothing and the progress maximum is 0.
            If customListView.Visible = True Then
                ' Ausführung bei gefüllter Dateiliste
                startTime = DateTime.Now
                ToolStripStatusLabel1.Text = My.Resources.Resources.Statusprocess
                ToolStripProgressBar1.Minimum = 0
                ToolStripProgressBar1.Maximum = customListView.Items.Count
                ToolStripProgressBar1.Visible = True

                ' Each row's text is used as the path to open. The document is styled, saved and
                ' closed before the next row, so only one target is open at a time.
                For Each Lvitem As ListViewItem In customListView.Items
                    ' Zeilen der Dateiliste abarbeiten ###########################

                    Lvitem.Selected = True      ' Zeile markieren
                    Lvitem.EnsureVisible()      ' Ansicht verlagern

                    ToolStripStatusLabel1.Text = String.Format(My.Resources.Resources.Statusprocessdetail, Lvitem.Index + 1, customListView.Items.Count)


                    ' Documents.Open returns the opened document, which replaces the previous
                    ' destination reference.
                    destination = objApp.Documents.Open(Lvitem.Text)        ' ZieldokumentÖffnen

                    ' Called before styling, with the UnlockReadOnly setting, so any handling of a
                    ' read-only file happens before changes are made.
                    BRINENO.Common.SEHelper.SEFileFunctions.fnFileWritable(destination, My.Settings.UnlockReadOnly)                          ' Dokument auf Schreibbarkeit prüfen
                    update = New CModellStyler(destination, source, ModellStylerSettings)       ' Styleübertragung
                    update.Update()
                    ' Save precedes Close so the styled state is written before the document is
                    ' closed.
                    destination.Save()                                                          ' Dokument speichern
                    destination.Close()                                                         ' Dokument schließen

                    ' DoIdle lets Solid Edge process pending work. DoEvents lets the selection,
                    ' status text and progress bar repaint while the form is disabled.
                    objApp.DoIdle()
                    Lvitem.Selected = False
                    ToolStripProgressBar1.Increment(1)
                    System.Windows.Forms.Application.DoEvents()
                Next
                endTime = DateTime.Now
            Else
                ' Ausführung bei Rückfall auf aktives Dokument
                startTime = DateTime.Now
                ' ActiveDocument is read again because the user may have switched documents in
                ' Solid Edge since the form loaded.
                destination = objApp.ActiveDocument

                ' Paths are compared case-insensitively. On a mismatch, Exit Sub still runs the
                ' Finally block, so the template copy is closed and deleted, but the beep and the
                ' automatic close are skipped and the form stays open.
                If Not destination.FullName.ToLower = objActiveDoc.FullName.ToLower Then
                    MessageBox.Show(My.Resources.Resources.Activefilechanged, My.Resources.Resources.Attention, _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtAktuelleDatei.Text = destination.FullName
                    Me.Enabled = True
                    sbCursorWait(False)
                    Exit Sub
                End If

                ' In this mode the active document is styled in place and not saved by this
                ' handler.
                ToolStripStatusLabel1.Text = My.Resources.Resources.Statusactivefileprocess

                BRINENO.Common.SEHelper.SEFileFunctions.fnFileWritable(destination, My.Settings.UnlockReadOnly)
                update = New CModellStyler(destination, source, ModellStylerSettings)
                update.Update()

                ' sender is matched by comparing its ToString text with that of btnStartASM. The
                ' walk also requires the document read at load to be an assembly or synchronous
                ' assembly.
                If sender.ToString = btnStartASM.ToString AndAlso (objActiveDoc.Type = DocumentTypeConstants.igAssemblyDocument Or objActiveDoc.Type = DocumentTypeConstants.igSyncAssemblyDocument) Then

                    '' Activieren aller Baugruppenelemente und Unterbaugruppen ---------------------
                    ToolStripStatusLabel1.Text = My.Resources.Resources.Statusactivate
                    ' ActivateAll is called on the assembly before the walk so that its
                    ' occurrences are activated when their documents are read below.
                    Dim baugr As AssemblyDocument = objActiveDoc
                    baugr.ActivateAll()

                    ' Weitere Flags bei Baugruppen
                    ModellStylerSettings.ViewStyleSet = False
                    ' These flags are turned off only after the top-level document has been
                    ' styled, so the assembly itself gets the user's values and each component
                    ' gets them off.
                    ModellStylerSettings.HideCoordinateSystems = False
                    ModellStylerSettings.HideRefPlanes = False

                    ' BRINENO.Common.CASMWalker ausführen und Auflistung übergeben ----------------------
                    Dim asmwalk As New BRINENO.Common.CASMWalker(CType(objActiveDoc, AssemblyDocument))
                    asmwalk.SearchFrames = My.Settings.Frames
                    asmwalk.StandardPartsString = My.Settings.StandardPartsString
                    asmwalk.SearchStandardParts = My.Settings.StandardParts
                    asmwalk.SearchSubassemblys = My.Settings.SubAssemblies
                    asmwalk.MakeStatusAvailable = False
                    asmwalk.UnlockReadOnlyFiles = My.Settings.UnlockReadOnly
                    ToolStripStatusLabel1.Text = My.Resources.Resources.Statusfindoccurences
                    lstOccurences = asmwalk.UniqueOccList()
                    asmwalk = Nothing

                    ' ProgressBar vorbereiten
                    ToolStripProgressBar1.Minimum = 1
                    ' An empty list keeps Maximum at 1, so the start value 1 stays valid.
                    ToolStripProgressBar1.Maximum = Math.Max(1, lstOccurences.Count)
                    ToolStripProgressBar1.Step = 1
                    ToolStripProgressBar1.Value = 1
                    ToolStripProgressBar1.Visible = True


                    ' Baugruppenstruktur übertragen Dokument für Dokument
                    For Each item As Occurrence In lstOccurences
                        ToolStripStatusLabel1.Text = String.Format(My.Resources.Resources.Statusprocessdetail, _
                                                                        ToolStripProgressBar1.Value, lstOccurences.Count)


                        ' Each occurrence's document is styled in place with the shared source and
                        ' settings; no save is issued for it here.
                        update = New CModellStyler(item.OccurrenceDocument, source, ModellStylerSettings)
                        update.Update()

                        ToolStripProgressBar1.PerformStep()
                        objApp.DoIdle()
                        System.Windows.Forms.Application.DoEvents()
                    Next
                End If
                endTime = DateTime.Now
            End If

            ' The duration is built from the difference in ticks between start and end; its
            ' TotalSeconds fills the duration status text.
            duration = New TimeSpan(endTime.Ticks - startTime.Ticks)
            ToolStripStatusLabel1.Text = String.Format(My.Resources.Resources.Statusduration, duration.TotalSeconds)
            ToolStripProgressBar1.Visible = False
        Finally
            ' Die Templatekopie wird nach jedem Lauf geschlossen und gelöscht, und das Fenster wird
            ' auch nach einem Fehler wieder freigegeben.
            If Not (source Is Nothing) Then
                ' Closing the bound copy before the delete below means the temporary file is no
                ' longer held open by this run when it is removed.
                source.Close()
                source = Nothing
            End If
            IO.File.Delete(kopie)
            sbCursorWait(False)
            Me.Enabled = True
        End Try

        ' Ausführung beenden  --------------------------------------------------------------------
        System.Media.SystemSounds.Beep.Play()
        stylefile = Nothing
        update = Nothing
        ' The window is repainted and pauses for 3 seconds so the elapsed time stays readable, then
        ' closes, so each launch performs exactly one run.
        Me.Refresh()
        Threading.Thread.Sleep(3000)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The stored path is cleared first, so the loop always runs at least once and the user picks
    ''' anew even if the old template still exists.
    ''' </summary>
    Private Sub sbStyleTemplateAuswahl()
        ''' ----------------------------------------------------------------------------------------
        '''  <summary>
        '''  Procedure Name:     sbStyleTemplateAuswahl
        '''  Purpose:            Vorlage für Styleübertragung auswählen
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------
        My.Settings.Vorlage = ""

        ' The dialog's result is not checked, so the loop ends only when the chosen name is an
        ' existing file. Cancelling leaves the name just cleared and brings the dialog back.
        While Not IO.File.Exists(My.Settings.Vorlage)
            OpenFileDialog1.Title = My.Resources.Resources.Filedialogtitel
            OpenFileDialog1.Filter = My.Resources.Resources.Filedialogfilter
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.ShowDialog()
            My.Settings.Vorlage = OpenFileDialog1.FileName
        End While

        ' The options dialog follows every template choice, including the forced one made on load.
        Dim opti As New frmOptionen
        opti.ShowDialog()

    End Sub

    ''' <summary>
    ''' Reuses the same picker, so choosing a template here also opens the options afterwards.
    ''' </summary>
    Private Sub btnVorlage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVorlage.Click
        sbStyleTemplateAuswahl()
    End Sub

    Private Sub OptionenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionenToolStripMenuItem.Click
        ''' ----------------------------------------------------------------------------------------
        '''  <summary>
        '''  Procedure Name:     OptionenToolStripMenuItem_Click
        '''  Purpose:            Editierung der Einstellungen
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------
        Dim opti As New frmOptionen
        opti.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only file drops are accepted, shown with the copy effect; any other data is refused.
    ''' </summary>
    Private Sub lstDokumente_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles customListView.DragEnter

        ''' ----------------------------------------------------------------------------------------
        '''  <summary>
        '''  Procedure Name:     lstDokumente_DragEnter
        '''  Purpose:            DragAndDrop Steuerung
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' The info window is shown modally.
    ''' </summary>
    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        Dim info As frmInfo = New frmInfo
        info.ShowDialog()
    End Sub

    ''' <summary>
    ''' Choosing the language that is already set returns without a restart. Otherwise the setting
    ''' is saved before Restart so the new process reads the new language when it starts.
    ''' </summary>
    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        ''' ----------------------------------------------------------------------------------------
        '''  <summary>
        '''  Procedure Name:     EnglishToolStripMenuItem_Click
        '''  Purpose:            Sprache auf Englisch setzen
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------
        If My.Settings.Language = "en" Then Exit Sub
        My.Settings.Language = "en"
        My.Settings.Save()
        System.Windows.Forms.Application.Restart()
    End Sub

    ''' <summary>
    ''' Mirrors the English handler: it saves and restarts only when the language actually changes.
    ''' </summary>
    Private Sub GermanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GermanToolStripMenuItem.Click
        ''' ----------------------------------------------------------------------------------------
        '''  <summary>
        '''  Procedure Name:     GermanToolStripMenuItem_Click
        '''  Purpose:            Sprache auf Deutsch setzen
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------
        If My.Settings.Language = "de" Then Exit Sub
        My.Settings.Language = "de"
        My.Settings.Save()
        System.Windows.Forms.Application.Restart()

    End Sub
End Class
