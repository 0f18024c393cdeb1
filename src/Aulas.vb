Imports System.Web

Namespace EnsinoBasico
    ' As aulas do docente, guardadas em App_Data/Aulas.xml: o horário e as faltas marcadas.
    Public Module Aulas
        ''' <summary>
        ''' Held by MarcarFalta across its whole read-modify-write of the XML file, so that two
        ''' marks running in parallel cannot each read the file and then overwrite the other's
        ''' change.
        ''' </summary>
        Private ReadOnly bloqueio As New Object()

        ''' <summary>
        ''' Resolves the path through the current request, so it can only be called while a request
        ''' is being served.
        ''' </summary>
        Private Function Ficheiro() As String
            Return HttpContext.Current.Server.MapPath("~/App_Data/Aulas.xml")
        End Function

        ''' <summary>
        ''' The schema is built before ReadXml so that the columns get typed values and Id becomes
        ''' the key that Rows.Find needs. Unspecified mode reads and writes the times without any
        ''' time-zone offset conversion.
        ''' </summary>
        Public Function Ler() As DataTable
            Dim dados As New DataSet("Aulas")
            Dim tabela As DataTable = dados.Tables.Add("Aula")
            tabela.Columns.Add("Id", GetType(Integer))
            tabela.Columns.Add("Subject", GetType(String))
            tabela.Columns.Add("Begining", GetType(DateTime)).DateTimeMode = DataSetDateTime.Unspecified
            tabela.Columns.Add("Ending", GetType(DateTime)).DateTimeMode = DataSetDateTime.Unspecified
            tabela.Columns.Add("Sumario", GetType(Boolean))
            tabela.Columns.Add("Falta", GetType(Boolean))
            tabela.PrimaryKey = {tabela.Columns("Id")}
            dados.ReadXml(Ficheiro())
            Return tabela
        End Function

        ' Marca a falta do docente na aula idSlot e, se pedido, remove o sumário.
        Public Sub MarcarFalta(idSlot As Integer, removerSumario As Boolean)
            SyncLock bloqueio
                Dim tabela As DataTable = Ler()
                ' Find gives Nothing for an id that is not in the file; the next line then throws,
                ' and nothing is written.
                Dim aula As DataRow = tabela.Rows.Find(idSlot)
                aula("Falta") = True
                If removerSumario Then aula("Sumario") = False
                ' Writes the whole DataSet back, which replaces the file's contents.
                tabela.DataSet.WriteXml(Ficheiro())
            End SyncLock
        End Sub
    End Module
End Namespace
