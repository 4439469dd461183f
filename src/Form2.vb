''' <summary>
''' Saves the three text boxes, each wrapped in quotes, as a single command line that runs Gw.exe
''' with -email, -password and -character, then closes the form.
''' </summary>
Public Class Form2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using File As System.IO.StreamWriter = System.IO.File.CreateText("C:\guild_wars.guild_manager.txt")
            File.WriteLine("""C:\Program Files\Guild Wars\Gw.exe"" -email """ & TextBox1.Text & """ -password """ & TextBox2.Text & """ -character """ & TextBox3.Text & """")
        End Using
        Me.Close()
    End Sub
End Class
