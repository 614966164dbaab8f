Imports System.IO
Imports Mono.Data.Sqlite

' Shared set-up of the tests: a fresh database made from src/Merenja.sql for each test class,
' and answers to the program's modal windows (Poruka, dialogs) while a test's action runs.
' The tests share one database connection and the registry, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Okruzenje

    Public Function NovaBaza() As String
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "braroza-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(strFolder)
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(strFolder, "Merenja.accdb"))
            cn.Open()
            Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Merenja.sql")), cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        PristupBazi.ZatvoriVezu()
        PristupBazi.Startovanje()
        AppDomain.CurrentDomain.SetData("DataDirectory", strFolder)
        PristupBazi.Podesavanje("LokalnaBaza") = "0"
        PristupBazi.dtJezik.Clear()
        Return strFolder
    End Function

    Public Function Upit(ByVal strSQL As String) As DataTable
        Dim dt As New DataTable
        Using cn As New SqliteConnection("Data Source=" & IO.Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), "Merenja.accdb"))
            cn.Open()
            Using cmd As New SqliteCommand(strSQL, cn)
                dt.Load(cmd.ExecuteReader)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Runs the action; each modal window that opens meanwhile is handed to odgovor (which may set
    ''' fields) and closed with the result it returns. Returns the captions of the windows answered.
    ''' </summary>
    Public Function Odgovori(ByVal akcija As Action, ByVal odgovor As Func(Of Form, DialogResult)) As List(Of String)
        Dim lstVidjeni As New List(Of String)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
                                     If frm.Modal AndAlso frm.Visible Then
                                         lstVidjeni.Add(frm.Text & ": " & String.Join(" ", frm.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                         frm.DialogResult = odgovor(frm)
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            akcija()
        Finally
            tmr.Stop()
            tmr.Dispose()
        End Try
        Return lstVidjeni
    End Function

    Public Function Odgovori(ByVal akcija As Action, ByVal rezultat As DialogResult) As List(Of String)
        Return Odgovori(akcija, Function(frm) rezultat)
    End Function
End Module
