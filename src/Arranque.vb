' Starts the program from the command line. It needs at least seven arguments and rejects the call
' unless the first one matches a fixed token. It then builds a SQL Server connection string from
' arguments two to six and opens FrmMain with that string and the seventh argument. A marker file
' iva.txt is written next to the executable before the form opens and is deleted after
' Application.Run returns.
Imports System.IO
Module Arranque

    Sub Main()


        Dim sVersao As String = ""
        Dim oCol As New ArrayList

        Dim versao As System.Version = My.Application.Info.Version
        sVersao = versao.Major & "." & versao.Minor & "." & versao.Build
        Try


            For i = 0 To My.Application.CommandLineArgs.Count - 1
                oCol.Add(My.Application.CommandLineArgs.Item(i))
            Next


            If oCol.Count < 7 Then
                MsgBox(My.Application.Info.ProductName & " - Parametros incompletos.", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Validação de entrada - v" & sVersao)
                Exit Sub
            End If


            If oCol.Item(0) <> "v3C.XML.IVA05" Then
                MsgBox(My.Application.Info.ProductName & " - Acesso não autorizado.", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Chamada Inválida- v" & sVersao)
                Exit Sub
            End If


            Dim scsb As New System.Data.SqlClient.SqlConnectionStringBuilder()

            scsb("SERVER") = oCol.Item(1)
            scsb("DATABASE") = oCol.Item(2)
            scsb("UID") = oCol.Item(3)

            Try
                ' Only the characters after the fourth form the password. A value shorter than
                ' four characters makes Substring throw, which leaves the password empty.
                scsb("PWD") = oCol.Item(4).ToString.Substring(4)
            Catch ex As Exception
                scsb("PWD") = ""
            End Try
            scsb("Connect Timeout") = oCol.Item(5)
            Dim nContrib As String = oCol.Item(6)



            Dim caminho As String = My.Application.Info.DirectoryPath & "\iva.txt"

            Dim sw As StreamWriter = File.CreateText(caminho)
            sw.WriteLine("ENTRADA")
            sw.Close()

            Application.Run(New FrmMain(scsb.ConnectionString, nContrib))
            File.Delete(caminho)

        Catch ex As Exception
            MsgBox("MAIN (Erro):" & ex.Message)
        End Try

    End Sub

End Module
