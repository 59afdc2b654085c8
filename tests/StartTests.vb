''' <summary>Jobs 1 and 3: start, keep and close.</summary>
Public Class StartTests
    <Fact>
    Public Sub FirstStartMakesTheBaseFolder()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                Assert.Equal(folder, File.ReadAllLines(Path.Combine(folder, "C:", "WINDOWS", "随我.txt"))(0))
                For Each name In {"LS", "DOWMLOADS", "JBXXHLB", "LRC"}
                    Assert.True(Directory.Exists(Path.Combine(folder, name)), name)
                Next
                Assert.Equal("", File.ReadAllText(Path.Combine(folder, "JBXXHLB", "l10.txt")))
                Assert.True(File.Exists(Path.Combine(folder, "JBXXHLB", "默认2.txt")))
                Assert.Equal({"默认"}, main.CheckedListBox1.Items.Cast(Of String)())
            End Sub)
    End Sub
End Class
