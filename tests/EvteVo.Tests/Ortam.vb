Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Net.Sockets
Imports DevExpress.XtraEditors
Imports ObredexCommon

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of every test class: each test gets the SQL Server stand-in on a free loopback port with a
''' fresh data folder, Islemler filled by the start's own Baslat, and message boxes answered and
''' recorded instead of shown.
''' </summary>
Public MustInherit Class Ortam
    Implements IDisposable

    Public Shared ReadOnly Kok As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Private Sunucu As Process
    Protected Klasor As String = Path.Combine(Path.GetTempPath(), "evtevo-" & Guid.NewGuid().ToString("N"))
    ''' <summary>Texts of the message boxes shown, in order.</summary>
    Protected Mesajlar As New List(Of String)
    ''' <summary>The answer every message box gives.</summary>
    Protected Cevap As DialogResult = DialogResult.OK

    ''' <summary>Raises the control's KeyDown as a key press would.</summary>
    Protected Shared Sub Tus(Kontrol As Control, Tus As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Kontrol, {New KeyEventArgs(Tus)})
    End Sub

    Protected Sub New()
        Dim Dinle As New TcpListener(IPAddress.Loopback, 0)
        Dinle.Start()
        Dim Port As Integer = CType(Dinle.LocalEndpoint, IPEndPoint).Port
        Dinle.Stop()
        Directory.CreateDirectory(Klasor)
        Dim Bilgi As New ProcessStartInfo("mono", String.Format("""{0}"" --port {1} --data ""{2}"" --database EVTESIRKET=""{3}"" --database EVTEMASTER=""{4}""",
            Path.Combine(Kok, "stubs", "SqlServer", "bin", "Debug", "net48", "SqlServer.exe"), Port, Path.Combine(Klasor, "data"),
            Path.Combine(Kok, "src", "Sql", "Sirket.sql"), Path.Combine(Kok, "src", "Sql", "Master.sql"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Sunucu = Process.Start(Bilgi)
        Do
            Dim Satir As String = Sunucu.StandardOutput.ReadLine()
            If Satir Is Nothing Then Throw New InvalidOperationException("SQL Server stand-in did not start")
            If Satir.Contains("READY") Then Exit Do
        Loop
        XtraMessageBox.Answer = Function(Metin)
                                    Mesajlar.Add(Metin)
                                    Return Cevap
                                End Function
        EvteVo.Program.Baslat("Data Source=127.0.0.1," & Port & ";Initial Catalog=EVTEMASTER;User ID=sa;Password=evte;Persist Security Info=True",
                              "EVTESIRKET", "EVTEMASTER", "ADMIN", Path.Combine(Klasor, "layout"))
    End Sub

    ''' <summary>Runs a query on the test's database and returns its rows.</summary>
    Protected Function Sorgu(Sql As String) As DataTable
        Islemler.Command.Parameters.Clear()
        Islemler.Command.CommandText = Sql.Replace("$", Islemler.SirketName & "..")
        Return ObredexCommon.Obredex.Data.DataFill.Datatable(Islemler.Command)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            Frm.Dispose()
        Next
        XtraMessageBox.Answer = Nothing
        Islemler.Command.Connection.Close()
        Data.SqlClient.SqlConnection.ClearAllPools()
        If Not Sunucu.HasExited Then Sunucu.Kill()
        Sunucu.WaitForExit()
        Try
            Directory.Delete(Klasor, True)
        Catch
        End Try
    End Sub
End Class
