''' <summary>
''' Fills the options dialog from the style names found in the template assembly named by
''' My.Settings.Vorlage, preselects the stored choices, and on OK writes every control back to
''' My.Settings and saves; Cancel closes without saving. Load reads the styles from a temporary copy
''' of the template, then closes and deletes that copy and releases the COM references. Six
''' CheckedChanged handlers each enable or disable the dependent delete and set checkboxes of one
''' style group. Load calls them once after loading the checkboxes, so the enabled state matches the
''' loaded settings.
''' </summary>
Public Class frmOptionen
    Private Sub frmOptionen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FileInfo accepts a path to a missing file, so a wrong template path only fails at CopyTo
        ' below, before any document has been opened.
        Dim objFile As New IO.FileInfo(My.Settings.Vorlage)
        Dim objVS As SolidEdgeFramework.ViewStyle = Nothing
        Dim objFS As SolidEdgeFramework.FaceStyle = Nothing
        Dim objDS As SolidEdgeFrameworkSupport.DimensionStyle = Nothing
        Dim colVS As New List(Of String)
        Dim colFS As New List(Of String)
        Dim colDS As New List(Of String)
        Dim objAsm As SolidEdgeAssembly.AssemblyDocument

        ' Overwrite must be True because GetTempFileName already creates an empty file under that
        ' name. objFile now points at the copy, so the later Delete removes the copy and never the
        ' template itself, which stays untouched while its styles are read.
        objFile = objFile.CopyTo(System.IO.Path.GetTempFileName, True)
        ' The copy is opened through its file moniker and used as an assembly document, so the
        ' template must be an assembly file.
        objAsm = Marshal.BindToMoniker(objFile.FullName)

        Try
            ' The loop variables are declared outside the loops, so after each loop they still
            ' hold the last style visited, or Nothing if the collection was empty, and can be
            ' released at the end of the method.
            For Each objVS In objAsm.ViewStyles
                colVS.Add(objVS.StyleName)
            Next

            For Each objFS In objAsm.FaceStyles
                colFS.Add(objFS.StyleName)
            Next

            'Dreck wieder rauswerfen
            If colFS.Contains("Sketch3DSegmentCnstStyle") Then
                colFS.Remove("Sketch3DSegmentCnstStyle")
            End If

            ' Dimension styles are listed by Name, whereas view and face styles are listed by
            ' StyleName.
            For Each objDS In objAsm.DimensionStyles
                colDS.Add(objDS.Name)
            Next
        Finally
            ' Die Vorlagenkopie wird geschlossen und gelöscht, sobald die Stile gelesen sind, auch
            ' wenn das Lesen scheitert.
            objAsm.Close()
            objFile.Delete()
        End Try

        ' Each list is sorted with the default string comparison, and duplicate names are kept. A
        ' stored name that is not found therefore falls back to the alphabetically first entry.
        colVS.Sort()
        colFS.Sort()
        colDS.Sort()

        cmbViewStyle.Items.AddRange(colVS.ToArray)
        ' One face-style list feeds the construction, thread and weld combo boxes, so each of the
        ' three can pick any face style independently.
        cmbKonstruktion.Items.AddRange(colFS.ToArray)
        cmbGewinde.Items.AddRange(colFS.ToArray)
        cmbSchweißnaht.Items.AddRange(colFS.ToArray)
        cmbBemaßung.Items.AddRange(colDS.ToArray)

        ' cmbOrientation is not filled here; its items come from the form itself. Every combo
        ' falls back to index 0 when the stored name is missing, for example after that style was
        ' deleted from the template. If a list is empty, setting index 0 throws
        ' ArgumentOutOfRangeException.
        If cmbOrientation.Items.Contains(My.Settings.Orientation) Then
            cmbOrientation.SelectedItem = My.Settings.Orientation
        Else
            cmbOrientation.SelectedIndex = 0
        End If

        If cmbViewStyle.Items.Contains(My.Settings.StandardViewStyle) Then
            cmbViewStyle.SelectedItem = My.Settings.StandardViewStyle
        Else
            cmbViewStyle.SelectedIndex = 0
        End If

        If cmbKonstruktion.Items.Contains(My.Settings.KonstruktionFaceStyle) Then
            cmbKonstruktion.SelectedItem = My.Settings.KonstruktionFaceStyle
        Else
            cmbKonstruktion.SelectedIndex = 0
        End If

        If cmbGewinde.Items.Contains(My.Settings.GewindeFaceStyle) Then
            cmbGewinde.SelectedItem = My.Settings.GewindeFaceStyle
        Else
            cmbGewinde.SelectedIndex = 0
        End If

        If cmbSchweißnaht.Items.Contains(My.Settings.SchweißnahtFaceStyle) Then
            cmbSchweißnaht.SelectedItem = My.Settings.SchweißnahtFaceStyle
        Else
            cmbSchweißnaht.SelectedIndex = 0
        End If

        If cmbBemaßung.Items.Contains(My.Settings.StandardDimStyle) Then
            cmbBemaßung.SelectedItem = My.Settings.StandardDimStyle
        Else
            cmbBemaßung.SelectedIndex = 0
        End If

        chkSubassemblies.Checked = My.Settings.SubAssemblies
        chkFrames.Checked = My.Settings.Frames
        chkUnlock.Checked = My.Settings.UnlockReadOnly
        chkStandardParts.Checked = My.Settings.StandardParts
        txtStandardPartsString.Text = My.Settings.StandardPartsString
        chkDimStyles.Checked = My.Settings.DimensionStyles
        chkDelDimStyle.Checked = My.Settings.DimensionStylesDelete
        chkSetDimStyle.Checked = My.Settings.DimensionStyleSet
        chkUOM.Checked = My.Settings.UOM
        chkPPOnSave.Checked = My.Settings.PPOnSave
        chkLineStyles.Checked = My.Settings.LinearStyles
        chkDelLinearStyles.Checked = My.Settings.LinearStyleDelete
        chkHatchStyles.Checked = My.Settings.HatchPatternStyles
        chkDelHatchStyles.Checked = My.Settings.HatchPatternStyleDelete
        chkFillStyles.Checked = My.Settings.FillStyles
        chkDelFillStyles.Checked = My.Settings.FillStyleDelete
        chkViewStyles.Checked = My.Settings.ViewStyles
        chkDelViewStyle.Checked = My.Settings.ViewStyleDelete
        chkSetViewStyle.Checked = My.Settings.ViewStyleSet
        chkSetOrientation.Checked = My.Settings.OrientationSet
        chkFacestyles.Checked = My.Settings.FaceStyles
        chkDelFaceStyle.Checked = My.Settings.FaceStyleDelete
        chkSetFaceStyle.Checked = My.Settings.FaceStyleSet
        chkHideRefPlanes.Checked = My.Settings.HideRefPlanes
        chkHideCoordinatesystems.Checked = My.Settings.HideCoordinateSystems

        ' Setting Checked above raises CheckedChanged only when the value differs from the form's
        ' initial state. Calling the handlers directly makes the Enabled state of the dependent
        ' checkboxes right in every case. The sender passed is not used by the handlers.
        chkDimStyles_CheckedChanged(Me, e)
        chkViewStyles_CheckedChanged(Me, e)
        chkFacestyles_CheckedChanged(Me, e)
        chkLineStyles_CheckedChanged(Me, e)
        chkHatchStyles_CheckedChanged(Me, e)
        chkFillStyles_CheckedChanged(Me, e)

        objFile = Nothing

        ' objAsm was already closed in the Finally block. Releasing it here drops the runtime
        ' wrapper so the document object is not kept alive until garbage collection.
        If Not objAsm Is Nothing Then
            Marshal.ReleaseComObject(objAsm)
            objAsm = Nothing
        End If

        ' Only the last style object each loop visited is held in these variables, so only those
        ' are released here.
        If Not objVS Is Nothing Then
            Marshal.ReleaseComObject(objVS)
            objVS = Nothing
        End If

        If Not objFS Is Nothing Then
            Marshal.ReleaseComObject(objFS)
            objFS = Nothing
        End If

        If Not objDS Is Nothing Then
            Marshal.ReleaseComObject(objDS)
            objDS = Nothing
        End If

    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        ' My.Settings is not touched, so any edits are discarded and the next Load reads the
        ' stored values again.
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' ToString on SelectedItem requires every combo to have a selection, which Load
        ' establishes through its fallback to index 0.
        My.Settings.StandardViewStyle = cmbViewStyle.SelectedItem.ToString
        My.Settings.Orientation = cmbOrientation.SelectedItem.ToString
        My.Settings.StandardDimStyle = cmbBemaßung.SelectedItem.ToString
        My.Settings.KonstruktionFaceStyle = cmbKonstruktion.SelectedItem.ToString
        My.Settings.GewindeFaceStyle = cmbGewinde.SelectedItem.ToString
        My.Settings.SchweißnahtFaceStyle = cmbSchweißnaht.SelectedItem.ToString
        My.Settings.SubAssemblies = chkSubassemblies.Checked
        My.Settings.Frames = chkFrames.Checked
        My.Settings.UnlockReadOnly = chkUnlock.Checked
        My.Settings.StandardParts = chkStandardParts.Checked
        My.Settings.StandardPartsString = txtStandardPartsString.Text
        My.Settings.DimensionStyles = chkDimStyles.Checked
        My.Settings.DimensionStylesDelete = chkDelDimStyle.Checked
        My.Settings.DimensionStyleSet = chkSetDimStyle.Checked
        My.Settings.UOM = chkUOM.Checked
        My.Settings.PPOnSave = chkPPOnSave.Checked
        My.Settings.LinearStyles = chkLineStyles.Checked
        My.Settings.LinearStyleDelete = chkDelLinearStyles.Checked
        My.Settings.HatchPatternStyles = chkHatchStyles.Checked
        My.Settings.HatchPatternStyleDelete = chkDelHatchStyles.Checked
        My.Settings.FillStyles = chkFillStyles.Checked
        My.Settings.FillStyleDelete = chkDelFillStyles.Checked
        My.Settings.ViewStyles = chkViewStyles.Checked
        My.Settings.ViewStyleDelete = chkDelViewStyle.Checked
        My.Settings.ViewStyleSet = chkSetViewStyle.Checked
        My.Settings.OrientationSet = chkSetOrientation.Checked
        My.Settings.FaceStyles = chkFacestyles.Checked
        My.Settings.FaceStyleDelete = chkDelFaceStyle.Checked
        My.Settings.FaceStyleSet = chkSetFaceStyle.Checked
        My.Settings.HideRefPlanes = chkHideRefPlanes.Checked
        My.Settings.HideCoordinateSystems = chkHideCoordinatesystems.Checked

        ' Without Save, the assigned values would last only for the running process and be lost at
        ' the next start.
        My.Settings.Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Disabling the dependent checkboxes leaves their Checked values as they are, so btnOK still
    ''' stores those values even while the group is switched off.
    ''' </summary>
    Private Sub chkViewStyles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewStyles.CheckedChanged
        If chkViewStyles.Checked = True Then
            chkDelViewStyle.Enabled = True
            chkSetViewStyle.Enabled = True
            chkSetOrientation.Enabled = True
        Else
            chkDelViewStyle.Enabled = False
            chkSetViewStyle.Enabled = False
            chkSetOrientation.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for face styles: delete and set depend on the group checkbox.
    ''' </summary>
    Private Sub chkFacestyles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFacestyles.CheckedChanged
        If chkFacestyles.Checked = True Then
            chkDelFaceStyle.Enabled = True
            chkSetFaceStyle.Enabled = True
        Else
            chkDelFaceStyle.Enabled = False
            chkSetFaceStyle.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for dimension styles: delete and set depend on the group checkbox.
    ''' </summary>
    Private Sub chkDimStyles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDimStyles.CheckedChanged
        If chkDimStyles.Checked = True Then
            chkDelDimStyle.Enabled = True
            chkSetDimStyle.Enabled = True
        Else
            chkDelDimStyle.Enabled = False
            chkSetDimStyle.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Line, hatch and fill styles have only a delete option, so each of these handlers toggles a
    ''' single checkbox.
    ''' </summary>
    Private Sub chkLineStyles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLineStyles.CheckedChanged
        If chkLineStyles.Checked = True Then
            chkDelLinearStyles.Enabled = True
        Else
            chkDelLinearStyles.Enabled = False
        End If
    End Sub

    Private Sub chkHatchStyles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHatchStyles.CheckedChanged
        If chkHatchStyles.Checked = True Then
            chkDelHatchStyles.Enabled = True
        Else
            chkDelHatchStyles.Enabled = False
        End If
    End Sub

    Private Sub chkFillStyles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFillStyles.CheckedChanged
        If chkFillStyles.Checked = True Then
            chkDelFillStyles.Enabled = True
        Else
            chkDelFillStyles.Enabled = False
        End If
    End Sub
End Class
