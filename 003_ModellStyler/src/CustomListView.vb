''' <summary>
''' Dateiliste des Hauptfensters: auf die Liste gezogene Dateien werden mit ihrem Pfad eingetragen.
''' </summary>
Public Class CustomListView
    Inherits ListView

    ''' <summary>
    ''' Explorer-Darstellung der Liste; ohne Windows-Designs bleibt es bei der Einstellung.
    ''' </summary>
    Public Property UseExplorerTheme As Boolean

    Protected Overrides Sub OnDragDrop(ByVal drgevent As DragEventArgs)
        If drgevent.Data.GetDataPresent(DataFormats.FileDrop) Then
            For Each datei As String In CType(drgevent.Data.GetData(DataFormats.FileDrop), String())
                Me.Items.Add(datei)
            Next
        End If
        MyBase.OnDragDrop(drgevent)
    End Sub
End Class
