Option Explicit On
Imports System.Data.OleDb

Public Class clsLogin
    ''' <summary>
    ''' Opis is filled from the access-rights table through the join, not from tblOperateri; the
    ''' column names match the SELECT list, so Load fills each column by name.
    ''' </summary>
    Public Function fncTabelaOperater() As DataTable
        Dim dt As New DataTable
        With dt
            .Columns.Add("ID", Type.GetType("System.Int16"))
            .Columns.Add("ImeIPrezime", Type.GetType("System.String"))
            .Columns.Add("NivoPristupa", Type.GetType("System.Int32"))
            .Columns.Add("Opis", Type.GetType("System.String"))
            .Columns.Add("BrojLK", Type.GetType("System.String"))
            .Columns.Add("Lozinka", Type.GetType("System.String"))
            .Columns.Add("Aktivan", Type.GetType("System.Boolean"))
        End With
        Return dt
    End Function
    ''' <summary>
    ''' Default property, so an instance indexed by an entered password returns the matching
    ''' operator row or Nothing.
    ''' </summary>
    Default Public ReadOnly Property PodaciOOperateruPoSifri(strUnetaLozinka As String) As DataRow
        Get
            Return LoginPodaci(strUnetaLozinka)
        End Get
    End Property
    ''' <summary>
    ''' Looks up active operators by password alone; if several match, the row the reader returns
    ''' first is used.
    ''' </summary>
    Private Function LoginPodaci(strZaKojuLozinku As String) As DataRow
        Dim cmdLOOperate As New OleDbCommand
        Dim dtTabela As DataTable = fncTabelaOperater()
        ' Potreban je JOIN zato sto se u prava pristupa, uz pravo, upisuje i naziv tog prava
        With cmdLOOperate
            .Connection = KonekcijaDoBaze
            .CommandText = "
                    SELECT  tblOperateri.ID, 
                            tblOperateri.ImeIPrezime, 
                            tblOperateri.NivoPristupa, 
                            tblPravaPristupa.Opis, 
                            tblOperateri.BrojLK, 
                            tblOperateri.Lozinka, 
                            tblOperateri.Aktivan
                    FROM tblPravaPristupa 
                            INNER JOIN tblOperateri ON tblPravaPristupa.ID = tblOperateri.NivoPristupa
                    WHERE (((tblOperateri.Lozinka)=@Lozinka) And Aktivan = True);"
            ' The password goes in as a parameter rather than being written into the SQL text.
            .Parameters.Add("@Lozinka", OleDbType.Char, 20).Value = strZaKojuLozinku
        End With
        'Sa Join-om se iznalazi ž nivo pristupa
        Try
            ' There is no Catch, so a failed open or read goes to the caller, while Finally still
            ' disposes the command and calls ZatvoriVezu.
            OtvoriVezu()
            dtTabela.Load(cmdLOOperate.ExecuteReader)
        Finally
            cmdLOOperate.Dispose()
            ZatvoriVezu()
        End Try

        ' Nothing means no active operator has that password.
        If dtTabela.Rows.Count = 0 Then Return Nothing Else Return dtTabela.Rows(0)
    End Function
End Class
