Public Class Form4

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' CreateText replaces any earlier file, and Using flushes and closes it before Close runs.
        Using File As System.IO.StreamWriter = System.IO.File.CreateText("C:\teamspeak.guild_manager.txt")
            File.WriteLine("teamspeak://" & TextBox1.Text & "/nickname=" & TextBox2.Text)
        End Using
        Me.Close()
    End Sub
End Class
