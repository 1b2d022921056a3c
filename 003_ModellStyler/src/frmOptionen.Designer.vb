<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptionen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptionen))
        Me.chkFacestyles = New System.Windows.Forms.CheckBox()
        Me.cmbKonstruktion = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbGewinde = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbSchweißnaht = New System.Windows.Forms.ComboBox()
        Me.GroupBoxFaceStyles = New System.Windows.Forms.GroupBox()
        Me.chkSetFaceStyle = New System.Windows.Forms.CheckBox()
        Me.chkDelFaceStyle = New System.Windows.Forms.CheckBox()
        Me.GroupBoxAllgemein = New System.Windows.Forms.GroupBox()
        Me.chkUnlock = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtStandardPartsString = New System.Windows.Forms.TextBox()
        Me.chkFrames = New System.Windows.Forms.CheckBox()
        Me.chkStandardParts = New System.Windows.Forms.CheckBox()
        Me.chkSubassemblies = New System.Windows.Forms.CheckBox()
        Me.GroupBoxViewStyles = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbOrientation = New System.Windows.Forms.ComboBox()
        Me.chkSetOrientation = New System.Windows.Forms.CheckBox()
        Me.chkSetViewStyle = New System.Windows.Forms.CheckBox()
        Me.chkDelViewStyle = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbViewStyle = New System.Windows.Forms.ComboBox()
        Me.chkViewStyles = New System.Windows.Forms.CheckBox()
        Me.GroupBoxOther = New System.Windows.Forms.GroupBox()
        Me.chkPPOnSave = New System.Windows.Forms.CheckBox()
        Me.chkDelFillStyles = New System.Windows.Forms.CheckBox()
        Me.chkDelHatchStyles = New System.Windows.Forms.CheckBox()
        Me.chkDelLinearStyles = New System.Windows.Forms.CheckBox()
        Me.chkFillStyles = New System.Windows.Forms.CheckBox()
        Me.chkHatchStyles = New System.Windows.Forms.CheckBox()
        Me.chkLineStyles = New System.Windows.Forms.CheckBox()
        Me.chkUOM = New System.Windows.Forms.CheckBox()
        Me.GroupBoxDimStyles = New System.Windows.Forms.GroupBox()
        Me.chkSetDimStyle = New System.Windows.Forms.CheckBox()
        Me.chkDelDimStyle = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbBemaßung = New System.Windows.Forms.ComboBox()
        Me.chkDimStyles = New System.Windows.Forms.CheckBox()
        Me.ToolTipOpt = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkHideCoordinatesystems = New System.Windows.Forms.CheckBox()
        Me.chkHideRefPlanes = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.GroupBoxHide = New System.Windows.Forms.GroupBox()
        Me.GroupBoxFaceStyles.SuspendLayout()
        Me.GroupBoxAllgemein.SuspendLayout()
        Me.GroupBoxViewStyles.SuspendLayout()
        Me.GroupBoxOther.SuspendLayout()
        Me.GroupBoxDimStyles.SuspendLayout()
        Me.GroupBoxHide.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkFacestyles
        '
        resources.ApplyResources(Me.chkFacestyles, "chkFacestyles")
        Me.chkFacestyles.Checked = True
        Me.chkFacestyles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFacestyles.Name = "chkFacestyles"
        Me.ToolTipOpt.SetToolTip(Me.chkFacestyles, resources.GetString("chkFacestyles.ToolTip"))
        Me.chkFacestyles.UseVisualStyleBackColor = True
        '
        'cmbKonstruktion
        '
        resources.ApplyResources(Me.cmbKonstruktion, "cmbKonstruktion")
        Me.cmbKonstruktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKonstruktion.FormattingEnabled = True
        Me.cmbKonstruktion.Name = "cmbKonstruktion"
        Me.ToolTipOpt.SetToolTip(Me.cmbKonstruktion, resources.GetString("cmbKonstruktion.ToolTip"))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.ToolTipOpt.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.ToolTipOpt.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'cmbGewinde
        '
        resources.ApplyResources(Me.cmbGewinde, "cmbGewinde")
        Me.cmbGewinde.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGewinde.FormattingEnabled = True
        Me.cmbGewinde.Name = "cmbGewinde"
        Me.ToolTipOpt.SetToolTip(Me.cmbGewinde, resources.GetString("cmbGewinde.ToolTip"))
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        Me.ToolTipOpt.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'cmbSchweißnaht
        '
        resources.ApplyResources(Me.cmbSchweißnaht, "cmbSchweißnaht")
        Me.cmbSchweißnaht.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSchweißnaht.FormattingEnabled = True
        Me.cmbSchweißnaht.Name = "cmbSchweißnaht"
        Me.ToolTipOpt.SetToolTip(Me.cmbSchweißnaht, resources.GetString("cmbSchweißnaht.ToolTip"))
        '
        'GroupBoxFaceStyles
        '
        resources.ApplyResources(Me.GroupBoxFaceStyles, "GroupBoxFaceStyles")
        Me.GroupBoxFaceStyles.Controls.Add(Me.chkSetFaceStyle)
        Me.GroupBoxFaceStyles.Controls.Add(Me.chkDelFaceStyle)
        Me.GroupBoxFaceStyles.Controls.Add(Me.cmbSchweißnaht)
        Me.GroupBoxFaceStyles.Controls.Add(Me.chkFacestyles)
        Me.GroupBoxFaceStyles.Controls.Add(Me.cmbKonstruktion)
        Me.GroupBoxFaceStyles.Controls.Add(Me.Label2)
        Me.GroupBoxFaceStyles.Controls.Add(Me.cmbGewinde)
        Me.GroupBoxFaceStyles.Controls.Add(Me.Label4)
        Me.GroupBoxFaceStyles.Controls.Add(Me.Label3)
        Me.GroupBoxFaceStyles.Name = "GroupBoxFaceStyles"
        Me.GroupBoxFaceStyles.TabStop = False
        Me.ToolTipOpt.SetToolTip(Me.GroupBoxFaceStyles, resources.GetString("GroupBoxFaceStyles.ToolTip"))
        '
        'chkSetFaceStyle
        '
        resources.ApplyResources(Me.chkSetFaceStyle, "chkSetFaceStyle")
        Me.chkSetFaceStyle.Checked = True
        Me.chkSetFaceStyle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSetFaceStyle.Name = "chkSetFaceStyle"
        Me.ToolTipOpt.SetToolTip(Me.chkSetFaceStyle, resources.GetString("chkSetFaceStyle.ToolTip"))
        Me.chkSetFaceStyle.UseVisualStyleBackColor = True
        '
        'chkDelFaceStyle
        '
        resources.ApplyResources(Me.chkDelFaceStyle, "chkDelFaceStyle")
        Me.chkDelFaceStyle.Checked = True
        Me.chkDelFaceStyle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDelFaceStyle.Name = "chkDelFaceStyle"
        Me.ToolTipOpt.SetToolTip(Me.chkDelFaceStyle, resources.GetString("chkDelFaceStyle.ToolTip"))
        Me.chkDelFaceStyle.UseVisualStyleBackColor = True
        '
        'GroupBoxAllgemein
        '
        resources.ApplyResources(Me.GroupBoxAllgemein, "GroupBoxAllgemein")
        Me.GroupBoxAllgemein.Controls.Add(Me.chkUnlock)
        Me.GroupBoxAllgemein.Controls.Add(Me.Label7)
        Me.GroupBoxAllgemein.Controls.Add(Me.txtStandardPartsString)
        Me.GroupBoxAllgemein.Controls.Add(Me.chkFrames)
        Me.GroupBoxAllgemein.Controls.Add(Me.chkStandardParts)
        Me.GroupBoxAllgemein.Controls.Add(Me.chkSubassemblies)
        Me.GroupBoxAllgemein.Name = "GroupBoxAllgemein"
        Me.GroupBoxAllgemein.TabStop = False
        Me.ToolTipOpt.SetToolTip(Me.GroupBoxAllgemein, resources.GetString("GroupBoxAllgemein.ToolTip"))
        '
        'chkUnlock
        '
        resources.ApplyResources(Me.chkUnlock, "chkUnlock")
        Me.chkUnlock.Name = "chkUnlock"
        Me.ToolTipOpt.SetToolTip(Me.chkUnlock, resources.GetString("chkUnlock.ToolTip"))
        Me.chkUnlock.UseVisualStyleBackColor = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        Me.ToolTipOpt.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'txtStandardPartsString
        '
        resources.ApplyResources(Me.txtStandardPartsString, "txtStandardPartsString")
        Me.txtStandardPartsString.Name = "txtStandardPartsString"
        Me.ToolTipOpt.SetToolTip(Me.txtStandardPartsString, resources.GetString("txtStandardPartsString.ToolTip"))
        '
        'chkFrames
        '
        resources.ApplyResources(Me.chkFrames, "chkFrames")
        Me.chkFrames.Name = "chkFrames"
        Me.ToolTipOpt.SetToolTip(Me.chkFrames, resources.GetString("chkFrames.ToolTip"))
        Me.chkFrames.UseVisualStyleBackColor = True
        '
        'chkStandardParts
        '
        resources.ApplyResources(Me.chkStandardParts, "chkStandardParts")
        Me.chkStandardParts.Name = "chkStandardParts"
        Me.ToolTipOpt.SetToolTip(Me.chkStandardParts, resources.GetString("chkStandardParts.ToolTip"))
        Me.chkStandardParts.UseVisualStyleBackColor = True
        '
        'chkSubassemblies
        '
        resources.ApplyResources(Me.chkSubassemblies, "chkSubassemblies")
        Me.chkSubassemblies.Checked = True
        Me.chkSubassemblies.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSubassemblies.Name = "chkSubassemblies"
        Me.ToolTipOpt.SetToolTip(Me.chkSubassemblies, resources.GetString("chkSubassemblies.ToolTip"))
        Me.chkSubassemblies.UseVisualStyleBackColor = True
        '
        'GroupBoxViewStyles
        '
        resources.ApplyResources(Me.GroupBoxViewStyles, "GroupBoxViewStyles")
        Me.GroupBoxViewStyles.Controls.Add(Me.Label5)
        Me.GroupBoxViewStyles.Controls.Add(Me.cmbOrientation)
        Me.GroupBoxViewStyles.Controls.Add(Me.chkSetOrientation)
        Me.GroupBoxViewStyles.Controls.Add(Me.chkSetViewStyle)
        Me.GroupBoxViewStyles.Controls.Add(Me.chkDelViewStyle)
        Me.GroupBoxViewStyles.Controls.Add(Me.Label1)
        Me.GroupBoxViewStyles.Controls.Add(Me.cmbViewStyle)
        Me.GroupBoxViewStyles.Controls.Add(Me.chkViewStyles)
        Me.GroupBoxViewStyles.Name = "GroupBoxViewStyles"
        Me.GroupBoxViewStyles.TabStop = False
        Me.ToolTipOpt.SetToolTip(Me.GroupBoxViewStyles, resources.GetString("GroupBoxViewStyles.ToolTip"))
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        Me.ToolTipOpt.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'cmbOrientation
        '
        resources.ApplyResources(Me.cmbOrientation, "cmbOrientation")
        Me.cmbOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrientation.FormattingEnabled = True
        Me.cmbOrientation.Items.AddRange(New Object() {resources.GetString("cmbOrientation.Items"), resources.GetString("cmbOrientation.Items1"), resources.GetString("cmbOrientation.Items2"), resources.GetString("cmbOrientation.Items3"), resources.GetString("cmbOrientation.Items4"), resources.GetString("cmbOrientation.Items5")})
        Me.cmbOrientation.Name = "cmbOrientation"
        Me.ToolTipOpt.SetToolTip(Me.cmbOrientation, resources.GetString("cmbOrientation.ToolTip"))
        '
        'chkSetOrientation
        '
        resources.ApplyResources(Me.chkSetOrientation, "chkSetOrientation")
        Me.chkSetOrientation.Checked = True
        Me.chkSetOrientation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSetOrientation.Name = "chkSetOrientation"
        Me.ToolTipOpt.SetToolTip(Me.chkSetOrientation, resources.GetString("chkSetOrientation.ToolTip"))
        Me.chkSetOrientation.UseVisualStyleBackColor = True
        '
        'chkSetViewStyle
        '
        resources.ApplyResources(Me.chkSetViewStyle, "chkSetViewStyle")
        Me.chkSetViewStyle.Checked = True
        Me.chkSetViewStyle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSetViewStyle.Name = "chkSetViewStyle"
        Me.ToolTipOpt.SetToolTip(Me.chkSetViewStyle, resources.GetString("chkSetViewStyle.ToolTip"))
        Me.chkSetViewStyle.UseVisualStyleBackColor = True
        '
        'chkDelViewStyle
        '
        resources.ApplyResources(Me.chkDelViewStyle, "chkDelViewStyle")
        Me.chkDelViewStyle.Checked = True
        Me.chkDelViewStyle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDelViewStyle.Name = "chkDelViewStyle"
        Me.ToolTipOpt.SetToolTip(Me.chkDelViewStyle, resources.GetString("chkDelViewStyle.ToolTip"))
        Me.chkDelViewStyle.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.ToolTipOpt.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'cmbViewStyle
        '
        resources.ApplyResources(Me.cmbViewStyle, "cmbViewStyle")
        Me.cmbViewStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbViewStyle.FormattingEnabled = True
        Me.cmbViewStyle.Name = "cmbViewStyle"
        Me.ToolTipOpt.SetToolTip(Me.cmbViewStyle, resources.GetString("cmbViewStyle.ToolTip"))
        '
        'chkViewStyles
        '
        resources.ApplyResources(Me.chkViewStyles, "chkViewStyles")
        Me.chkViewStyles.Checked = True
        Me.chkViewStyles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewStyles.Name = "chkViewStyles"
        Me.ToolTipOpt.SetToolTip(Me.chkViewStyles, resources.GetString("chkViewStyles.ToolTip"))
        Me.chkViewStyles.UseVisualStyleBackColor = True
        '
        'GroupBoxOther
        '
        resources.ApplyResources(Me.GroupBoxOther, "GroupBoxOther")
        Me.GroupBoxOther.Controls.Add(Me.chkPPOnSave)
        Me.GroupBoxOther.Controls.Add(Me.chkDelFillStyles)
        Me.GroupBoxOther.Controls.Add(Me.chkDelHatchStyles)
        Me.GroupBoxOther.Controls.Add(Me.chkDelLinearStyles)
        Me.GroupBoxOther.Controls.Add(Me.chkFillStyles)
        Me.GroupBoxOther.Controls.Add(Me.chkHatchStyles)
        Me.GroupBoxOther.Controls.Add(Me.chkLineStyles)
        Me.GroupBoxOther.Controls.Add(Me.chkUOM)
        Me.GroupBoxOther.Name = "GroupBoxOther"
        Me.GroupBoxOther.TabStop = False
        Me.ToolTipOpt.SetToolTip(Me.GroupBoxOther, resources.GetString("GroupBoxOther.ToolTip"))
        '
        'chkPPOnSave
        '
        resources.ApplyResources(Me.chkPPOnSave, "chkPPOnSave")
        Me.chkPPOnSave.Name = "chkPPOnSave"
        Me.ToolTipOpt.SetToolTip(Me.chkPPOnSave, resources.GetString("chkPPOnSave.ToolTip"))
        Me.chkPPOnSave.UseVisualStyleBackColor = True
        '
        'chkDelFillStyles
        '
        resources.ApplyResources(Me.chkDelFillStyles, "chkDelFillStyles")
        Me.chkDelFillStyles.Name = "chkDelFillStyles"
        Me.ToolTipOpt.SetToolTip(Me.chkDelFillStyles, resources.GetString("chkDelFillStyles.ToolTip"))
        Me.chkDelFillStyles.UseVisualStyleBackColor = True
        '
        'chkDelHatchStyles
        '
        resources.ApplyResources(Me.chkDelHatchStyles, "chkDelHatchStyles")
        Me.chkDelHatchStyles.Name = "chkDelHatchStyles"
        Me.ToolTipOpt.SetToolTip(Me.chkDelHatchStyles, resources.GetString("chkDelHatchStyles.ToolTip"))
        Me.chkDelHatchStyles.UseVisualStyleBackColor = True
        '
        'chkDelLinearStyles
        '
        resources.ApplyResources(Me.chkDelLinearStyles, "chkDelLinearStyles")
        Me.chkDelLinearStyles.Name = "chkDelLinearStyles"
        Me.ToolTipOpt.SetToolTip(Me.chkDelLinearStyles, resources.GetString("chkDelLinearStyles.ToolTip"))
        Me.chkDelLinearStyles.UseVisualStyleBackColor = True
        '
        'chkFillStyles
        '
        resources.ApplyResources(Me.chkFillStyles, "chkFillStyles")
        Me.chkFillStyles.Name = "chkFillStyles"
        Me.ToolTipOpt.SetToolTip(Me.chkFillStyles, resources.GetString("chkFillStyles.ToolTip"))
        Me.chkFillStyles.UseVisualStyleBackColor = True
        '
        'chkHatchStyles
        '
        resources.ApplyResources(Me.chkHatchStyles, "chkHatchStyles")
        Me.chkHatchStyles.Name = "chkHatchStyles"
        Me.ToolTipOpt.SetToolTip(Me.chkHatchStyles, resources.GetString("chkHatchStyles.ToolTip"))
        Me.chkHatchStyles.UseVisualStyleBackColor = True
        '
        'chkLineStyles
        '
        resources.ApplyResources(Me.chkLineStyles, "chkLineStyles")
        Me.chkLineStyles.Name = "chkLineStyles"
        Me.ToolTipOpt.SetToolTip(Me.chkLineStyles, resources.GetString("chkLineStyles.ToolTip"))
        Me.chkLineStyles.UseVisualStyleBackColor = True
        '
        'chkUOM
        '
        resources.ApplyResources(Me.chkUOM, "chkUOM")
        Me.chkUOM.Checked = True
        Me.chkUOM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUOM.Name = "chkUOM"
        Me.ToolTipOpt.SetToolTip(Me.chkUOM, resources.GetString("chkUOM.ToolTip"))
        Me.chkUOM.UseVisualStyleBackColor = True
        '
        'GroupBoxDimStyles
        '
        resources.ApplyResources(Me.GroupBoxDimStyles, "GroupBoxDimStyles")
        Me.GroupBoxDimStyles.Controls.Add(Me.chkSetDimStyle)
        Me.GroupBoxDimStyles.Controls.Add(Me.chkDelDimStyle)
        Me.GroupBoxDimStyles.Controls.Add(Me.Label6)
        Me.GroupBoxDimStyles.Controls.Add(Me.cmbBemaßung)
        Me.GroupBoxDimStyles.Controls.Add(Me.chkDimStyles)
        Me.GroupBoxDimStyles.Name = "GroupBoxDimStyles"
        Me.GroupBoxDimStyles.TabStop = False
        Me.ToolTipOpt.SetToolTip(Me.GroupBoxDimStyles, resources.GetString("GroupBoxDimStyles.ToolTip"))
        '
        'chkSetDimStyle
        '
        resources.ApplyResources(Me.chkSetDimStyle, "chkSetDimStyle")
        Me.chkSetDimStyle.Name = "chkSetDimStyle"
        Me.ToolTipOpt.SetToolTip(Me.chkSetDimStyle, resources.GetString("chkSetDimStyle.ToolTip"))
        Me.chkSetDimStyle.UseVisualStyleBackColor = True
        '
        'chkDelDimStyle
        '
        resources.ApplyResources(Me.chkDelDimStyle, "chkDelDimStyle")
        Me.chkDelDimStyle.Name = "chkDelDimStyle"
        Me.ToolTipOpt.SetToolTip(Me.chkDelDimStyle, resources.GetString("chkDelDimStyle.ToolTip"))
        Me.chkDelDimStyle.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        Me.ToolTipOpt.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'cmbBemaßung
        '
        resources.ApplyResources(Me.cmbBemaßung, "cmbBemaßung")
        Me.cmbBemaßung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBemaßung.FormattingEnabled = True
        Me.cmbBemaßung.Name = "cmbBemaßung"
        Me.ToolTipOpt.SetToolTip(Me.cmbBemaßung, resources.GetString("cmbBemaßung.ToolTip"))
        '
        'chkDimStyles
        '
        resources.ApplyResources(Me.chkDimStyles, "chkDimStyles")
        Me.chkDimStyles.Name = "chkDimStyles"
        Me.ToolTipOpt.SetToolTip(Me.chkDimStyles, resources.GetString("chkDimStyles.ToolTip"))
        Me.chkDimStyles.UseVisualStyleBackColor = True
        '
        'chkHideCoordinatesystems
        '
        resources.ApplyResources(Me.chkHideCoordinatesystems, "chkHideCoordinatesystems")
        Me.chkHideCoordinatesystems.Name = "chkHideCoordinatesystems"
        Me.ToolTipOpt.SetToolTip(Me.chkHideCoordinatesystems, resources.GetString("chkHideCoordinatesystems.ToolTip"))
        Me.chkHideCoordinatesystems.UseVisualStyleBackColor = True
        '
        'chkHideRefPlanes
        '
        resources.ApplyResources(Me.chkHideRefPlanes, "chkHideRefPlanes")
        Me.chkHideRefPlanes.Name = "chkHideRefPlanes"
        Me.ToolTipOpt.SetToolTip(Me.chkHideRefPlanes, resources.GetString("chkHideRefPlanes.ToolTip"))
        Me.chkHideRefPlanes.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        Me.ToolTipOpt.SetToolTip(Me.btnOK, resources.GetString("btnOK.ToolTip"))
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnAbbrechen
        '
        resources.ApplyResources(Me.btnAbbrechen, "btnAbbrechen")
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.ToolTipOpt.SetToolTip(Me.btnAbbrechen, resources.GetString("btnAbbrechen.ToolTip"))
        Me.btnAbbrechen.UseVisualStyleBackColor = True
        '
        'GroupBoxHide
        '
        resources.ApplyResources(Me.GroupBoxHide, "GroupBoxHide")
        Me.GroupBoxHide.Controls.Add(Me.chkHideCoordinatesystems)
        Me.GroupBoxHide.Controls.Add(Me.chkHideRefPlanes)
        Me.GroupBoxHide.Name = "GroupBoxHide"
        Me.GroupBoxHide.TabStop = False
        Me.ToolTipOpt.SetToolTip(Me.GroupBoxHide, resources.GetString("GroupBoxHide.ToolTip"))
        '
        'frmOptionen
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBoxHide)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBoxDimStyles)
        Me.Controls.Add(Me.GroupBoxOther)
        Me.Controls.Add(Me.GroupBoxViewStyles)
        Me.Controls.Add(Me.GroupBoxAllgemein)
        Me.Controls.Add(Me.GroupBoxFaceStyles)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "PosOptions", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = My.MySettings.Default.PosOptions
        Me.MaximizeBox = False
        Me.Name = "frmOptionen"
        Me.ToolTipOpt.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TopMost = True
        Me.GroupBoxFaceStyles.ResumeLayout(False)
        Me.GroupBoxFaceStyles.PerformLayout()
        Me.GroupBoxAllgemein.ResumeLayout(False)
        Me.GroupBoxAllgemein.PerformLayout()
        Me.GroupBoxViewStyles.ResumeLayout(False)
        Me.GroupBoxViewStyles.PerformLayout()
        Me.GroupBoxOther.ResumeLayout(False)
        Me.GroupBoxOther.PerformLayout()
        Me.GroupBoxDimStyles.ResumeLayout(False)
        Me.GroupBoxDimStyles.PerformLayout()
        Me.GroupBoxHide.ResumeLayout(False)
        Me.GroupBoxHide.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkFacestyles As System.Windows.Forms.CheckBox
    Friend WithEvents cmbKonstruktion As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbGewinde As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbSchweißnaht As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxFaceStyles As System.Windows.Forms.GroupBox
    Friend WithEvents chkSetFaceStyle As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelFaceStyle As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxAllgemein As System.Windows.Forms.GroupBox
    Friend WithEvents chkFrames As System.Windows.Forms.CheckBox
    Friend WithEvents chkStandardParts As System.Windows.Forms.CheckBox
    Friend WithEvents chkSubassemblies As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxViewStyles As System.Windows.Forms.GroupBox
    Friend WithEvents chkDelViewStyle As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbViewStyle As System.Windows.Forms.ComboBox
    Friend WithEvents chkViewStyles As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxOther As System.Windows.Forms.GroupBox
    Friend WithEvents chkDelLinearStyles As System.Windows.Forms.CheckBox
    Friend WithEvents chkFillStyles As System.Windows.Forms.CheckBox
    Friend WithEvents chkHatchStyles As System.Windows.Forms.CheckBox
    Friend WithEvents chkLineStyles As System.Windows.Forms.CheckBox
    Friend WithEvents chkUOM As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelFillStyles As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelHatchStyles As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxDimStyles As System.Windows.Forms.GroupBox
    Friend WithEvents chkSetDimStyle As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelDimStyle As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbBemaßung As System.Windows.Forms.ComboBox
    Friend WithEvents chkDimStyles As System.Windows.Forms.CheckBox
    Friend WithEvents chkSetViewStyle As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTipOpt As System.Windows.Forms.ToolTip
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtStandardPartsString As System.Windows.Forms.TextBox
    Friend WithEvents chkPPOnSave As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents chkSetOrientation As System.Windows.Forms.CheckBox
    Friend WithEvents chkUnlock As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxHide As System.Windows.Forms.GroupBox
    Friend WithEvents chkHideCoordinatesystems As System.Windows.Forms.CheckBox
    Friend WithEvents chkHideRefPlanes As System.Windows.Forms.CheckBox
End Class
