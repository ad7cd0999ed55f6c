''' <summary>
''' Turns one taxpayer's database rows into a dpiva declaration XML file. The constructor keeps the
''' connection string and taxpayer number, which every query and the default file name then use. The
''' Gerar button asks for a path and passes it to GerarXML. GerarXML opens one connection and fills
''' each section through the generic reflection reader Ler, then serializes with XmlSerializer only
''' if some section got data. A failure in either step reaches the user as a message box, and a
''' taxpayer with no data gets a warning instead.
''' </summary>
Public Class FrmMain

    Private ReadOnly strConn As String
    Private ReadOnly nContrib As String

    Public Sub New(ByVal sConn As String, ByVal sContrib As String)
        InitializeComponent()
        strConn = sConn
        nContrib = sContrib
        lblContrib.Text = "Contribuinte: " & nContrib
    End Sub

    Private Sub btnGerar_Click(sender As Object, e As EventArgs) Handles btnGerar.Click
        Using dlg As New SaveFileDialog()
            dlg.Filter = "XML (*.xml)|*.xml"
            dlg.FileName = "dpiva_" & nContrib & ".xml"
            ' Cancelling the dialog returns before any connection is opened, so nothing is read or
            ' written.
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Try
                If GerarXML(dlg.FileName) Then
                    MsgBox("Declaração gravada em " & dlg.FileName, MsgBoxStyle.Information, Text)
                Else
                    MsgBox("Contribuinte " & nContrib & " sem dados para a declaração.", MsgBoxStyle.Exclamation, Text)
                End If
            Catch ex As Exception
                MsgBox("XML (Erro):" & ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Reads the taxpayer's rows and writes the declaration into caminho. Returns False, and
    ''' writes no file, when the taxpayer has no row in any of the tables.
    ''' </summary>
    Public Function GerarXML(ByVal caminho As String) As Boolean
        Dim decl As New dpiva
        Using cn As New SqlConnection(strConn)
            cn.Open()
            ' Only the first row of a section table is used, and any further rows for the same
            ' taxpayer are ignored. With no row, FirstOrDefault gives Nothing and the section is
            ' left out of the XML.
            decl.rostoApuramento = Ler(Of rostoApuramentoSectionType)(cn, "rostoApuramento").FirstOrDefault()
            decl.rostoDesenvolvimento = Ler(Of rostoDesenvolvimentoSectionType)(cn, "rostoDesenvolvimento").FirstOrDefault()
            Dim itens = Ler(Of regularizacoesRelacaoOperacoesSujPassivosNacionaisItemType)(cn, "regularizacoes")
            ' An empty list is not assigned, so regularizacoes stays Nothing and the no-data check
            ' below can see that this table had no rows.
            If itens.Count > 0 Then decl.regularizacoes = itens
        End Using
        ' The check runs before File.Create, so a taxpayer with no rows anywhere leaves no file,
        ' not even an empty one.
        If decl.rostoApuramento Is Nothing AndAlso decl.rostoDesenvolvimento Is Nothing AndAlso decl.regularizacoes Is Nothing Then Return False
        Using fs As FileStream = File.Create(caminho)
            Dim xs As New XmlSerializer(GetType(dpiva))
            xs.Serialize(fs, decl)
        End Using
        Return True
    End Function

    ''' <summary>
    ''' One object per row of the table. Each non-NULL column sets the property of the same name
    ''' and, where there is one, that property's Specified flag.
    ''' </summary>
    Private Function Ler(Of T As New)(ByVal cn As SqlConnection, ByVal tabela As String) As List(Of T)
        Dim lista As New List(Of T)
        ' The table name is concatenated into the SQL, while the taxpayer goes in as a parameter.
        ' Every table read here must have a contribuinte column.
        Using cmd As New SqlCommand("SELECT * FROM " & tabela & " WHERE contribuinte = @contribuinte", cn)
            cmd.Parameters.AddWithValue("@contribuinte", nContrib)
            Using dr As SqlDataReader = cmd.ExecuteReader()
                While dr.Read()
                    Dim item As New T
                    For i = 0 To dr.FieldCount - 1
                        ' A column is matched to a property by exact name, because GetProperty
                        ' without binding flags is case-sensitive. Columns with no matching
                        ' property are skipped, which covers contribuinte itself.
                        Dim prop = GetType(T).GetProperty(dr.GetName(i))
                        If prop Is Nothing OrElse dr.IsDBNull(i) Then Continue For
                        ' The database value is converted to the property's type. For example, an
                        ' integer column that arrives as Int64 230 is stored as whatever numeric
                        ' type the property declares.
                        prop.SetValue(item, Convert.ChangeType(dr.GetValue(i), prop.PropertyType), Nothing)
                        Dim especificado = GetType(T).GetProperty(prop.Name & "Specified")
                        ' Setting the Specified flag makes XmlSerializer write the element even
                        ' when the value is 0. A NULL column skips both steps, so its element
                        ' stays out.
                        If especificado IsNot Nothing Then especificado.SetValue(item, True, Nothing)
                    Next
                    lista.Add(item)
                End While
            End Using
        End Using
        Return lista
    End Function

End Class
