' Drives the styler window, its options and info dialogs, and CModellStyler end to end on copied
' samples, then checks the results in the saved document text or in the reopened documents. Most
' tests start with Kopie, choose the active document with Aktiv and press buttons by PerformClick;
' modal dialogs are answered in advance through BeiDialog, and the protected drag-and-drop
' handlers are called by reflection. Kopie puts back the settings it sets, and the language test
' restores its own in Finally.
Imports ModellStyler.My

Public Class ModellStylerTests

    <Theory>
    <InlineData("Teil.par", False)>
    <InlineData("Baugruppe.asm", True)>
    <InlineData(Nothing, False)>
    Public Sub Start_zeigt_aktives_Dokument_oder_Dateiliste(ByVal datei As String, ByVal baugruppe As Boolean)
        Dim ordner As String = Kopie()
        ' Nothing closes every tracked document, which gives the case with no active document,
        ' where the window shows the drop list instead of the current file.
        Aktiv(If(datei Is Nothing, Nothing, IO.Path.Combine(ordner, datei)))
        Using frm As New frmModellStyles
            frm.Show()
            Assert.StartsWith("Modell Styler ", frm.Text)
            Assert.Equal(MySettings.Default.Vorlage, frm.txtVorlage.Text)
            ' The drop list is visible only without an active document, and the assembly button is
            ' enabled only for an assembly.
            Assert.Equal(datei Is Nothing, frm.customListView.Visible)
            If datei Is Nothing Then
                Assert.Equal(Resources.Statusdragfiles, frm.ToolStripStatusLabel1.Text)
            Else
                Assert.Equal(baugruppe, frm.btnStartASM.Enabled)
                Assert.Equal(IO.Path.Combine(ordner, datei), frm.txtAktuelleDatei.Text)
            End If
            frm.Close()
        End Using
    End Sub

    <Theory>
    <InlineData("Teil.par")>
    <InlineData("Blech.psm")>
    Public Sub Aktives_Dokument_erhaelt_Stile_der_Vorlage(ByVal datei As String)
        Dim ordner As String = Kopie()
        Dim doc As SolidEdgeFramework.SolidEdgeDocument = Aktiv(IO.Path.Combine(ordner, datei))
        Using frm As New frmModellStyles
            frm.Show()
            ' The document is saved directly after the click, so the test relies on the styling
            ' having finished when PerformClick returns.
            frm.btnStartDatei.PerformClick()
        End Using
        ' Saving writes the document back as text lines, so each style change can be checked by
        ' substring.
        doc.Save()
        Dim text As String = IO.File.ReadAllText(IO.Path.Combine(ordner, datei))
        Assert.Contains("FaceStyle: BRINENO Blau", text)
        ' Face and view styles named Alt and the linear style Normal are expected to be removed,
        ' while the Steel face style stays.
        Assert.DoesNotContain("FaceStyle: Alt", text)
        Assert.Contains("FaceStyle: Steel", text)
        Assert.Contains("BaseStyle: 1 | BRINENO Konstruktion", text)
        Assert.Contains("BaseStyle: 2 | BRINENO Gewinde", text)
        Assert.Contains("ViewStyle: BRINENO Ansicht | RenderMode=2", text)
        Assert.DoesNotContain("ViewStyle: Alt", text)
        Assert.Contains("View: ViewStyle=BRINENO Ansicht | Orientation=Iso | Fit=True", text)
        Assert.Contains("DimensionStyle: BRINENO ISO", text)
        Assert.Contains("ActiveDimensionStyle: BRINENO ISO", text)
        Assert.Contains("Unit: 1 | 59 | 3", text)
        Assert.Contains("RefPlane: Top | Visible=False", text)
        Assert.Contains("CoordinateSystem: Base | Visible=False", text)
        Assert.Contains("FillStyle: BRINENO Füllung", text)
        Assert.Contains("HatchPatternStyle: BRINENO Schraffur", text)
        Assert.Contains("LinearStyle: BRINENO Linie", text)
        Assert.DoesNotContain("LinearStyle: Normal", text)
        ' The expected global entry differs between the part and the sheet metal document.
        Assert.Contains(If(datei = "Teil.par", "Global: 8 | True", "Global: 21 | True"), text)
        ' The active dimension style is expected on the application's global parameter too, not
        ' only in the document.
        Assert.Equal("BRINENO ISO", doc.Application.GlobalParameters(CType(118, SolidEdgeFramework.ApplicationGlobalConstants)))
    End Sub

    <Fact>
    Public Sub Baugruppe_und_jede_Komponente_einmal()
        Dim ordner As String = Kopie()
        ' Read-only while Kopie has set UnlockReadOnly to False, so this part has to stay
        ' unstyled.
        IO.File.SetAttributes(IO.Path.Combine(ordner, "Schreibgeschuetzt.par"), IO.FileAttributes.ReadOnly)
        Dim asm As SolidEdgeFramework.SolidEdgeDocument = Aktiv(IO.Path.Combine(ordner, "Baugruppe.asm"))
        Using frm As New frmModellStyles
            frm.Show()
            frm.btnStartASM.PerformClick()
        End Using
        Dim app As SolidEdgeFramework.Application = asm.Application
        Assert.Contains("BRINENO Blau", Flaechenstile(asm))
        Assert.DoesNotContain("Alt", Flaechenstile(asm))
        ' Each component that the walker keeps is reopened and must carry the template face style,
        ' while the standard part, Rahmen.par and the read-only file must not.
        For Each gestylt In {"Teil.par", "Blech.psm", "Unterbaugruppe.asm"}
            Assert.Contains("BRINENO Blau", Flaechenstile(app.Documents.Open(IO.Path.Combine(ordner, gestylt))))
        Next
        For Each ausgelassen In {"standard parts/Schraube.par", "Rahmen.par", "Schreibgeschuetzt.par"}
            Assert.DoesNotContain("BRINENO Blau", Flaechenstile(app.Documents.Open(IO.Path.Combine(ordner, ausgelassen))))
        Next

        ' Eine Baugruppe nur aus Normteilen: die Liste der Komponenten ist leer.
        Dim normteile As String = IO.Path.Combine(ordner, "Normteile.asm")
        ' Builds an assembly from the subassembly text with Blech.psm replaced by the standard
        ' part, so with standard parts excluded the component list is empty and the assembly
        ' itself must still be styled.
        IO.File.WriteAllText(normteile, IO.File.ReadAllText(IO.Path.Combine(ordner, "Unterbaugruppe.asm")).Replace("Blech.psm", "standard parts/Schraube.par"))
        asm = Aktiv(normteile)
        Using frm As New frmModellStyles
            frm.Show()
            frm.btnStartASM.PerformClick()
        End Using
        Assert.Contains("BRINENO Blau", Flaechenstile(asm))
    End Sub

    <Fact>
    Public Sub Gezogene_Dateien_werden_gestylt_gespeichert_und_entsperrt()
        Dim ordner As String = Kopie()
        Dim dateien As String() = {IO.Path.Combine(ordner, "Teil.par"), IO.Path.Combine(ordner, "Blech.psm"), IO.Path.Combine(ordner, "Schreibgeschuetzt.par")}
        IO.File.SetAttributes(dateien(2), IO.FileAttributes.ReadOnly)
        ' Set after Kopie, so in this run the read-only file is unlocked and written.
        MySettings.Default.UnlockReadOnly = True
        Aktiv(Nothing)
        Using frm As New frmModellStyles
            frm.Show()
            Dim ziehen As New DragEventArgs(New DataObject(DataFormats.FileDrop, dateien), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
            Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
            ' Eine fehlende Datei bricht den Lauf ab, das Fenster bleibt bedienbar.
            Dim fehlt As New DragEventArgs(New DataObject(DataFormats.FileDrop, {IO.Path.Combine(ordner, "Fehlt.par")}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
            ' OnDragDrop is protected and is called through reflection; a missing file in the list
            ' makes the start button throw, and afterwards the window must be enabled again and
            ' show its normal cursor.
            GetType(CustomListView).GetMethod("OnDragDrop", flags).Invoke(frm.customListView, {fehlt})
            Assert.ThrowsAny(Of Exception)(Sub() frm.btnStartDatei.PerformClick())
            Assert.True(frm.Enabled)
            Assert.False(frm.UseWaitCursor)
            frm.customListView.Items.Clear()

            ' For file drops OnDragEnter is expected to offer Copy, and the drop that follows adds
            ' all three paths.
            GetType(Control).GetMethod("OnDragEnter", flags).Invoke(frm.customListView, {ziehen})
            Assert.Equal(DragDropEffects.Copy, ziehen.Effect)
            GetType(CustomListView).GetMethod("OnDragDrop", flags).Invoke(frm.customListView, {ziehen})
            Assert.Equal(3, frm.customListView.Items.Count)

            frm.btnStartDatei.PerformClick()

            ' Only the text before the first placeholder of the duration message is compared,
            ' because the elapsed time varies.
            Assert.StartsWith(Resources.Statusduration.Split("{"c)(0), frm.ToolStripStatusLabel1.Text)
        End Using
        For Each datei In dateien
            Assert.Contains("FaceStyle: BRINENO Blau", IO.File.ReadAllText(datei))
        Next
        Assert.False(New IO.FileInfo(dateien(2)).IsReadOnly)
    End Sub

    <Fact>
    Public Sub Vorlagenwahl_fragt_bis_eine_Datei_gewaehlt_ist_und_oeffnet_die_Optionen()
        Dim ordner As String = Kopie()
        Dim vorlage As String = MySettings.Default.Vorlage
        MySettings.Default.Vorlage = IO.Path.Combine(ordner, "Baugruppe.asm")
        Dim optionenGeoeffnet As Boolean = False
        Aktiv(Nothing)
        Using frm As New frmModellStyles
            frm.Show()
            ' Answers three dialogs in a chain: the first is closed with nothing chosen, so the
            ' window has to ask again; the second gets the original template path and OK; and the
            ' third must be the options window.
            BeiDialog(Sub(abbrechen)
                          abbrechen.Close()
                          BeiDialog(Sub(dialog)
                                        frm.OpenFileDialog1.FileName = vorlage
                                        dialog.DialogResult = DialogResult.OK
                                        BeiDialog(Sub(optionen)
                                                      optionenGeoeffnet = TypeOf optionen Is frmOptionen
                                                      optionen.Close()
                                                  End Sub)
                                    End Sub)
                      End Sub)
            frm.btnVorlage.PerformClick()
            frm.Close()
        End Using
        ' The chosen file replaces the assembly path set above.
        Assert.Equal(vorlage, MySettings.Default.Vorlage)
        Assert.True(optionenGeoeffnet)
    End Sub

    <Fact>
    Public Sub Optionen_zeigen_Stile_der_Vorlage_und_speichern_nur_mit_OK()
        Kopie()
        Dim frames As Boolean = MySettings.Default.Frames
        Using opti As New frmOptionen
            opti.Show()
            ' The lists are filled from the styles of the template that Kopie points to, and the
            ' dimension style from the settings is preselected.
            Assert.Equal({"BRINENO Ansicht", "BRINENO Drahtmodell"}, opti.cmbViewStyle.Items.Cast(Of String)())
            Assert.Equal({"BRINENO Blau", "BRINENO Gewinde", "BRINENO Konstruktion", "BRINENO Schweißnaht"}, opti.cmbKonstruktion.Items.Cast(Of String)())
            Assert.Equal({"BRINENO DIN", "BRINENO ISO"}, opti.cmbBemaßung.Items.Cast(Of String)())
            Assert.Equal("BRINENO ISO", opti.cmbBemaßung.SelectedItem)
            opti.chkFrames.Checked = Not frames
            ' Cancel must leave the saved setting unchanged, while OK must store the changed check
            ' box.
            opti.btnAbbrechen.PerformClick()
        End Using
        Assert.Equal(frames, MySettings.Default.Frames)
        Using opti As New frmOptionen
            opti.Show()
            opti.chkFrames.Checked = Not frames
            opti.btnOK.PerformClick()
        End Using
        Assert.Equal(Not frames, MySettings.Default.Frames)
    End Sub

    <Fact>
    Public Sub Info_oeffnet_den_Infodialog()
        Kopie()
        Aktiv(Nothing)
        Dim info As String = Nothing
        Using frm As New frmModellStyles
            frm.Show()
            BeiDialog(Sub(dialog)
                          If TypeOf dialog Is frmInfo Then info = CType(dialog, frmInfo).lblInfo.Text
                          dialog.Close()
                      End Sub)
            frm.InfoToolStripMenuItem.PerformClick()
            frm.Close()
        End Using
        Assert.Contains("Modell Styler", info)
    End Sub

    <Fact>
    Public Sub Sprache_der_Oberflaeche_folgt_der_Einstellung()
        ' The startup handler is private, so reflection calls it directly; Nothing is enough for
        ' both arguments because the handler reads neither.
        Dim startup As Reflection.MethodInfo = GetType(MyApplication).GetMethod("MyApplication_Startup", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim sprache As String = MySettings.Default.Language
        Try
            MySettings.Default.Language = "de"
            startup.Invoke(MyProject.Application, {Nothing, Nothing})
            ' Resources follow the UI culture that ChangeUICulture sets, so the same resource
            ' reads differently after each call.
            Assert.Equal("Bereit", Resources.Statusready)
            Using frm As New frmModellStyles
                Assert.Equal("Nur Dokument", frm.btnStartDatei.Text)
            End Using
            MySettings.Default.Language = "en"
            startup.Invoke(MyProject.Application, {Nothing, Nothing})
            Assert.Equal("Ready", Resources.Statusready)
        Finally
            ' Restores the language even when an assertion fails.
            MySettings.Default.Language = sprache
        End Try
    End Sub

    <Fact>
    Public Sub Falscher_Dokumenttyp_und_leere_Vorlage_werden_abgewiesen()
        Dim ordner As String = Kopie()
        Dim app As SolidEdgeFramework.Application = SolidEdgeCommunity.SolidEdgeUtils.Connect(True, True)
        IO.File.WriteAllText(IO.Path.Combine(ordner, "Zeichnung.dft"), "Type: Draft" & vbLf)
        Dim teil As Object = app.Documents.Open(IO.Path.Combine(ordner, "Teil.par"))
        Dim vorlage As Object = app.Documents.Open(IO.Path.Combine(ordner, "Vorlage.asm"))

        ' A draft document as target is refused: the message starts with the file-type error text,
        ' and ParamName holds the target title resource.
        Dim ziel As ArgumentException = Assert.Throws(Of ArgumentException)(Function() New CModellStyler(app.Documents.Open(IO.Path.Combine(ordner, "Zeichnung.dft")), vorlage, New CModellStylerSettings))
        Assert.StartsWith(Resources.Errordestinationfiletype, ziel.Message)
        Assert.Equal(Resources.Errordestinationtitle, ziel.ParamName)
        ' Passing the part as template as well is refused, with the source title as ParamName.
        Dim quelle As ArgumentException = Assert.Throws(Of ArgumentException)(Function() New CModellStyler(teil, teil, New CModellStylerSettings))
        Assert.Equal(Resources.Errorsourcetitle, quelle.ParamName)

        Aktiv(IO.Path.Combine(ordner, "Teil.par"))
        Using frm As New frmModellStyles
            frm.Show()
            ' An empty template path makes the start button throw an ArgumentException out of the
            ' window.
            frm.txtVorlage.Text = ""
            Assert.Throws(Of ArgumentException)(Sub() frm.btnStartDatei.PerformClick())
            frm.Close()
        End Using
    End Sub

End Class
