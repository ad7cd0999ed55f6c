' Job 2: FrmMain, created as Arranque creates it, writes the declaration from the SQL Server
' stand-in (stubs/SqlServer) started here with src/DEIVA.sql and a few rows of the test's own.
Public Class FrmMainTests
    Implements IDisposable

    Private ReadOnly servidor As Process
    Private ReadOnly porta As Integer
    ''' <summary>
    ''' Each test instance gets its own output path, so one test's file cannot satisfy another
    ''' test's File.Exists check. Dispose deletes it.
    ''' </summary>
    Private ReadOnly saida As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")

    Public Sub New()
        Dim pasta = AppDomain.CurrentDomain.BaseDirectory
        Dim dados = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".sql")
        ' Taxpayer 501234567 gets one rostoApuramento row with ivaAEntregar NULL and two
        ' regularizacoes rows, the second with ivaRegularizado NULL. No rostoDesenvolvimento row
        ' is added, and the assertions below rely on each of these.
        File.WriteAllText(dados,
            "INSERT INTO rostoApuramento (contribuinte, btTaxaNormal, ivaTaxaNormal, ivaAEntregar, temOperacoesComLiqImposto) VALUES ('501234567', 1000, 230, NULL, 'S');" & vbLf &
            "INSERT INTO regularizacoes (contribuinte, nif, ivaRegularizado, mesEmissao) VALUES ('501234567', 500000000, 23, '03');" & vbLf &
            "INSERT INTO regularizacoes (contribuinte, nif, ivaRegularizado, mesEmissao) VALUES ('501234567', 123456789, NULL, '04');")
        ' Binding to port 0 makes the system pick a free port. The listener is stopped at once so
        ' the server process can take that port.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        porta = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        ' The joined arguments give the port, database DEIVA, user deiva, password segredo, then
        ' DEIVA.sql before the rows file, so the tables exist before the inserts run.
        servidor = Process.Start(New ProcessStartInfo("mono", String.Join(" ", "SqlServer.exe", porta, "DEIVA deiva segredo DEIVA.sql", dados)) With {
            .WorkingDirectory = pasta, .UseShellExecute = False, .RedirectStandardOutput = True})
        ' The server prints its first line only after the scripts are loaded and the listener is
        ' started, so waiting for it keeps the tests from connecting too early.
        servidor.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not servidor.HasExited Then servidor.Kill()
        File.Delete(saida)
    End Sub

    ' The connection string and the window as Arranque makes them from its arguments.
    Private Function Janela(ByVal senha As String, ByVal nContrib As String) As FrmMain
        Dim scsb As New SqlConnectionStringBuilder()
        scsb("SERVER") = "127.0.0.1," & porta
        scsb("DATABASE") = "DEIVA"
        scsb("UID") = "deiva"
        scsb("PWD") = senha
        scsb("Connect Timeout") = "5"
        Return New FrmMain(scsb.ConnectionString, nContrib)
    End Function

    <Fact>
    Public Sub EscreveADeclaracaoDoContribuinte()
        Using frm = Janela("segredo", "501234567")
            Assert.True(frm.GerarXML(saida))
        End Using
        Dim doc As New XmlDocument()
        doc.Load(saida)
        Dim nsm As New XmlNamespaceManager(doc.NameTable)
        nsm.AddNamespace("d", "http://www.at.gov.pt/schemas/dpiva")
        Assert.Equal("230", doc.SelectSingleNode("/d:dpiva/d:rostoApuramento/d:ivaTaxaNormal", nsm).InnerText)
        Assert.Equal("S", doc.SelectSingleNode("/d:dpiva/d:rostoApuramento/d:temOperacoesComLiqImposto", nsm).InnerText)
        ' The NULL column is skipped by Ler, so ivaAEntregarSpecified stays False and the element
        ' is not written anywhere in the document.
        Assert.Null(doc.SelectSingleNode("//d:ivaAEntregar", nsm))
        ' With no row in rostoDesenvolvimento, FirstOrDefault gives Nothing and the whole section
        ' is absent.
        Assert.Null(doc.SelectSingleNode("/d:dpiva/d:rostoDesenvolvimento", nsm))
        Dim itens = doc.SelectNodes("/d:dpiva/d:regularizacoes/d:item", nsm)
        Assert.Equal(2, itens.Count)
        Assert.Equal("500000000", itens(0).SelectSingleNode("d:nif", nsm).InnerText)
        ' The second item's NULL ivaRegularizado is omitted while the item's other elements are
        ' still written.
        Assert.Null(itens(1).SelectSingleNode("d:ivaRegularizado", nsm))
    End Sub

    <Fact>
    Public Sub ContribuinteSemDadosNaoEscreveFicheiro()
        ' This number has no rows in any table, so GerarXML must return False without creating the
        ' file.
        Using frm = Janela("segredo", "999999990")
            Assert.False(frm.GerarXML(saida))
        End Using
        Assert.False(File.Exists(saida))
    End Sub

    <Fact>
    Public Sub SenhaErradaDaErroSemFicheiro()
        Using frm = Janela("errada", "501234567")
            ' The wrong password fails the server's login check, and cn.Open throws before
            ' File.Create is reached, so no file exists afterwards.
            Dim ex = Assert.Throws(Of SqlException)(Sub() frm.GerarXML(saida))
            Assert.Contains("Login failed", ex.Message)
        End Using
        Assert.False(File.Exists(saida))
    End Sub

End Class
