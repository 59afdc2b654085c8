' Draws the splash form as a gold ring inside a thick red frame, and makes white transparent so
' the unpainted background disappears.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Public NotInheritable Class SplashScreen1
    Dim x, y As Integer  '定义点
    Dim mp As New Pen(Color.Red, 140), mp0 As New Pen(Color.Gold, 30)
    Dim g As Graphics  '定义 Graphics 类型的变量

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TransparencyKey = Color.White
        Me.Location = New Point(150, 150)
    End Sub

    Private Sub SplashScreen1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        g = Me.CreateGraphics()
        g.DrawEllipse(mp0, 88, 88, 219, 219) '画椭圆边
        ' The 140-pixel pen is centred on each edge line, so only its inner 70 pixels land on the
        ' form.
        g.DrawLine(mp, 0, 0, Me.Width, 0)
        g.DrawLine(mp, 0, 0, 0, Me.Height)
        g.DrawLine(mp, Me.Width, 0, Me.Width, Me.Height)
        g.DrawLine(mp, 0, Me.Height, Me.Width, Me.Height)
        g.Dispose()
    End Sub
End Class
