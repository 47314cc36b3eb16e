Imports System.Reflection
Imports ObredexCommon

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the SQL Server stand-in on a free loopback port with a new database, then sets
''' Islemler as the program's start does, pointed at that port and at temporary folders.
''' </summary>
Public Class Ortam
    Implements IDisposable

    Public Shared ReadOnly Kok As String = KokBul()
    Public ReadOnly Klasor As String = IO.Path.Combine(IO.Path.GetTempPath(), "lanmetec-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Sunucu As Process

    Private Shared Function KokBul() As String
        Dim d = AppDomain.CurrentDomain.BaseDirectory
        While Not IO.Directory.Exists(IO.Path.Combine(d, "stubs", "SqlServer"))
            d = IO.Path.GetDirectoryName(d.TrimEnd(IO.Path.DirectorySeparatorChar))
        End While
        Return d
    End Function

    Public Sub New()
        IO.Directory.CreateDirectory(Klasor)
        Dim dinleyici As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        dinleyici.Start()
        Dim port = CType(dinleyici.LocalEndpoint, Net.IPEndPoint).Port
        dinleyici.Stop()
        Dim dll = IO.Directory.GetFiles(IO.Path.Combine(Kok, "stubs", "SqlServer", "bin"), "SqlServer.dll", IO.SearchOption.AllDirectories).First()
        Sunucu = Process.Start(New ProcessStartInfo("dotnet", $"""{dll}"" {port} ""{IO.Path.Combine(Klasor, "ik.db")}"" ""{IO.Path.Combine(Kok, "src", "Sql")}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        Sunucu.StandardOutput.ReadLine()
        Program.Baslat()
        Dim baglanti As New SqlClient.SqlConnectionStringBuilder(Islemler.Command.Connection.ConnectionString) With {.DataSource = "127.0.0.1," & port}
        Islemler.Command.Connection.ConnectionString = baglanti.ConnectionString
        Islemler.LayoutPath = IO.Path.Combine(Klasor, "Layout")
        Islemler.Path.IseAlimPath = IO.Path.Combine(Klasor, "IseAlim") & IO.Path.DirectorySeparatorChar
    End Sub

    ''' <summary>Runs a query on the stand-in and returns its rows.</summary>
    Public Shared Function Sorgu(sql As String) As DataTable
        Dim dt As New DataTable
        Using da As New SqlClient.SqlDataAdapter(sql, Islemler.Command.Connection.ConnectionString)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        SqlClient.SqlConnection.ClearAllPools()
        Sunucu.Kill()
        Sunucu.WaitForExit()
    End Sub
End Class

<CollectionDefinition("Ortam")>
Public Class OrtamKoleksiyonu
    Implements ICollectionFixture(Of Ortam)
End Class

''' <summary>
''' Answers message boxes as a user would: each box that opens while islem runs gets the next
''' answer (a button's text, "OK" when none is left) and its text is recorded.
''' </summary>
Public Class Kullanici
    Public ReadOnly Mesajlar As New List(Of String)
    Private ReadOnly Cevaplar As New Queue(Of String)
    Private ReadOnly Formlar As New List(Of KeyValuePair(Of Type, Action(Of Form)))

    Public Sub New(ParamArray cevaplar As String())
        For Each c In cevaplar
            Me.Cevaplar.Enqueue(c)
        Next
    End Sub

    Public Shared Function Yap(islem As Action, ParamArray cevaplar As String()) As List(Of String)
        Dim k As New Kullanici(cevaplar)
        k.Calistir(islem)
        Return k.Mesajlar
    End Function

    ''' <summary>When a form of type T is shown (a modal one too), islem acts on it once, as a user would.</summary>
    Public Function Form(Of T As Form)(islem As Action(Of T)) As Kullanici
        Formlar.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) islem(CType(f, T))))
        Return Me
    End Function

    Public Sub Calistir(islem As Action)
        Dim zamanlayici As New Timer With {.Interval = 50}
        AddHandler zamanlayici.Tick, Sub() Cevapla()
        zamanlayici.Start()
        Try
            islem()
        Finally
            zamanlayici.Stop()
            zamanlayici.Dispose()
        End Try
    End Sub

    Private Sub Cevapla()
        For Each bekleyen In Formlar.ToList()
            Dim frm = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) bekleyen.Key.IsInstanceOfType(f) AndAlso f.Visible)
            If frm IsNot Nothing Then
                Formlar.Remove(bekleyen)
                bekleyen.Value.Invoke(frm)
            End If
        Next
        Dim tip = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic)
        For Each frm In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType() Is tip AndAlso f.Visible).ToList()
            Mesajlar.Add(CStr(tip.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)))
            Dim cevap = If(Cevaplar.Count > 0, Cevaplar.Dequeue(), "OK")
            frm.Controls.OfType(Of Button).First(Function(b) b.Text = cevap).PerformClick()
        Next
    End Sub
End Class
