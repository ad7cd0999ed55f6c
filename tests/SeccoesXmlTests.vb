' Job 3: the XML form of the dpiva section types, as XmlSerializer writes and reads them.
Public Class SeccoesXmlTests

    Private Const Ns As String = "http://www.at.gov.pt/schemas/dpiva"

    ''' <summary>
    ''' A section is serialized on its own, outside dpiva, and loaded back so it can be queried with
    ''' XPath.
    ''' </summary>
    Private Shared Function Escrever(Of T)(ByVal seccao As T) As XmlDocument
        Dim sw As New StringWriter()
        Call New XmlSerializer(GetType(T)).Serialize(sw, seccao)
        Dim doc As New XmlDocument()
        doc.LoadXml(sw.ToString())
        Return doc
    End Function

    <Fact>
    Public Sub EscreveSoOsValoresEspecificadosNoNamespaceDpiva()
        Dim dev As New rostoDesenvolvimentoSectionType With {
            .impostoLiquidado = 500, .totalQuadro06A = 0, .totalQuadro06ASpecified = True}
        Dim ap As New rostoApuramentoSectionType With {.temOperacoesComLiqImposto = "S"}
        Dim nsm As New XmlNamespaceManager(New NameTable())
        nsm.AddNamespace("d", Ns)

        Dim docDev = Escrever(dev)
        Assert.Null(docDev.SelectSingleNode("//d:impostoLiquidado", nsm))
        Assert.Equal("0", docDev.SelectSingleNode("/*/d:totalQuadro06A", nsm).InnerText)
        ' A single child element proves that impostoLiquidado, and every other unflagged member,
        ' was left out.
        Assert.Equal(1, docDev.DocumentElement.ChildNodes.Count)
        Assert.Equal("S", Escrever(ap).SelectSingleNode("/*/d:temOperacoesComLiqImposto", nsm).InnerText)
    End Sub

    <Fact>
    Public Sub LerMarcaEspecificadoSoParaOsElementosPresentes()
        ' impostoLiquidado is present with the value 0, while totalQuadro06A is absent from the
        ' input.
        Dim xml = "<dpiva xmlns=""" & Ns & """><rostoDesenvolvimento><impostoLiquidado>0</impostoLiquidado><operacoesArtigo42>7</operacoesArtigo42></rostoDesenvolvimento></dpiva>"
        Dim dev = CType(New XmlSerializer(GetType(dpiva)).Deserialize(New StringReader(xml)), dpiva).rostoDesenvolvimento

        ' Reading sets the Specified flag for each element present, even a zero value.
        Assert.True(dev.impostoLiquidadoSpecified)
        Assert.Equal(0L, dev.impostoLiquidado)
        Assert.True(dev.operacoesArtigo42Specified)
        Assert.Equal(7L, dev.operacoesArtigo42)
        ' An element missing from the input leaves its flag False.
        Assert.False(dev.totalQuadro06ASpecified)
    End Sub

End Class
