''' <summary>
''' The small window opened by the playlist window's ToolStripButton4.
''' </summary>
Public Class Form8
    Inherits Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.Manual
        BackColor = Color.FromArgb(192, 255, 192)
    End Sub
End Class
