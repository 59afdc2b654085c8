''' <summary>
''' The mini strip's 声音控制 popup: a vertical volume slider at the player's volume.
''' </summary>
Public Class Form4
    Inherits Form

    ''' <summary>
    ''' Maximum 100 matches the player's 0 to 100 volume range, so slider values pass straight
    ''' through.
    ''' </summary>
    Friend WithEvents TrackBar1 As New TrackBar With {.Orientation = Orientation.Vertical, .Maximum = 100, .TickStyle = TickStyle.None, .Dock = DockStyle.Fill, .BackColor = Color.FromArgb(192, 255, 192)}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        TopMost = True
        ' With Manual, the window opens at whatever Location is set before it is shown.
        StartPosition = FormStartPosition.Manual
        Controls.Add(TrackBar1)
    End Sub

    Private Sub Form4_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The slider starts at the player's current volume.
        TrackBar1.Value = Form1.AxWindowsMediaPlayer1.settings.volume
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar1.Scroll
        Form1.AxWindowsMediaPlayer1.settings.volume = TrackBar1.Value
        ' Form1's own slider is moved too, so both controls show the same level.
        Form1.TrackBar1.Value = TrackBar1.Value
    End Sub
End Class
