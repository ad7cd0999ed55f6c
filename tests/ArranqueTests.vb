' Job 1: the built program started as the calling application starts it.
Public Class ArranqueTests

    <Fact>
    Public Sub SeteArgumentosEscrevemIvaTxtEAbremAJanela()
        Dim pasta = AppDomain.CurrentDomain.BaseDirectory
        Dim marca = Path.Combine(pasta, "iva.txt")
        File.Delete(marca)
        Dim psi As New ProcessStartInfo("mono", "DEIVA.exe v3C.XML.IVA05 127.0.0.1,1 DEIVA deiva xxxxsegredo 5 501234567") With {
            .WorkingDirectory = pasta, .UseShellExecute = False}
        ' MONO_IOMAP=all makes Mono match file paths without regard to case.
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p = Process.Start(psi)
            Try
                Dim limite = DateTime.Now.AddSeconds(60)
                ' Polling ends when iva.txt appears, when 60 seconds pass, or when the program
                ' exits, whichever comes first.
                While Not File.Exists(marca) AndAlso DateTime.Now < limite AndAlso Not p.HasExited
                    Threading.Thread.Sleep(200)
                End While
                ' The program must still be running when the marker file exists, rather than
                ' having written the file and quit.
                Assert.False(p.HasExited)
                Assert.Equal("ENTRADA", File.ReadAllText(marca).Trim())
            Finally
                ' Killing the process and deleting the marker means a later run starts with no
                ' window and no iva.txt.
                If Not p.HasExited Then p.Kill()
                File.Delete(marca)
            End Try
        End Using
    End Sub

End Class
