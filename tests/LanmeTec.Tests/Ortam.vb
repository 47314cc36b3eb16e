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

    ''' <summary>Runs islem while the table is missing (renamed away on the stand-in's SQLite), so the SQL that names it fails.</summary>
    Public Shared Sub TabloYokken(tablo As String, islem As Action)
        Sorgu("alter table " & tablo & " rename to " & tablo & "_YOK")
        Try
            islem()
        Finally
            Sorgu("alter table " & tablo & "_YOK rename to " & tablo)
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SqlClient.SqlConnection.ClearAllPools()
        Sunucu.Kill()
        Sunucu.WaitForExit()
        IO.Directory.Delete(Klasor, True)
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
        Dim tip = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic)
        For Each frm In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType() Is tip AndAlso f.Visible).ToList()
            Mesajlar.Add(CStr(tip.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)))
            Dim cevap = If(Cevaplar.Count > 0, Cevaplar.Dequeue(), "OK")
            frm.Controls.OfType(Of Button).First(Function(b) b.Text = cevap).PerformClick()
        Next
    End Sub
End Class

''' <summary>
''' Acts as a user on the windows the program opens while a step runs: message boxes through
''' Kullanici, and each expected window once as it shows (a modal one too), in the order given.
''' Mono's file dialogs are managed forms: the paths are typed into the file-name box, then Open.
''' </summary>
Friend Module Ekran
    Friend Class Beklenen
        Friend Kosul As Func(Of Form, Boolean)
        Friend Yap As Action(Of Form)
    End Class

    ''' <summary>The window of exactly type T.</summary>
    Function Pencere(Of T As Form)(yap As Action(Of T)) As Beklenen
        Return New Beklenen With {.Kosul = Function(f) f.GetType() Is GetType(T), .Yap = Sub(f) yap(CType(f, T))}
    End Function

    Function Pencere(kosul As Func(Of Form, Boolean), yap As Action(Of Form)) As Beklenen
        Return New Beklenen With {.Kosul = kosul, .Yap = yap}
    End Function

    ''' <summary>The next file dialog: the paths typed into its file-name box, then Open (Save).</summary>
    Function Dosya(ParamArray yollar As String()) As Beklenen
        Dim kutu = Function(f As Form) f.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
        Return New Beklenen With {
            .Kosul = Function(f) f.AcceptButton IsNot Nothing AndAlso kutu(f) IsNot Nothing,
            .Yap = Sub(f)
                       kutu(f).Text = If(yollar.Length = 1, yollar(0), String.Join(" ", yollar.Select(Function(y) """" & y & """")))
                       f.AcceptButton.PerformClick()
                   End Sub}
    End Function

    ''' <summary>Runs islem; boxes get the answers (then OK), windows their actions. Returns the boxes' texts.</summary>
    Function Yap(islem As Action, cevaplar As String(), ParamArray pencereler As Beklenen()) As List(Of String)
        Dim bekleyen = pencereler.ToList(), gorulen As New HashSet(Of Form), hata As Exception = Nothing
        Dim zamanlayici As New Timer With {.Interval = 50}
        AddHandler zamanlayici.Tick,
            Sub()
                For Each p In bekleyen.ToList()
                    Dim frm = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso Not gorulen.Contains(f) AndAlso p.Kosul(f))
                    If frm Is Nothing Then Continue For
                    bekleyen.Remove(p)
                    gorulen.Add(frm)
                    ' Acts after the tick: Mono does not fire a timer whose Tick is still running,
                    ' and the action may open a modal window that needs the next ticks.
                    frm.BeginInvoke(New Action(Sub()
                                                   Try
                                                       p.Yap(frm)
                                                   Catch ex As Exception
                                                       If hata Is Nothing Then hata = ex
                                                       frm.Close()
                                                   End Try
                                               End Sub))
                    Exit For
                Next
            End Sub
        Dim k As New Kullanici(cevaplar)
        zamanlayici.Start()
        Try
            k.Calistir(islem)
        Finally
            zamanlayici.Dispose()
        End Try
        If hata IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(hata).Throw()
        Return k.Mesajlar
    End Function

    Function Dugme(kap As Control, yazi As String) As Button
        For Each c As Control In kap.Controls
            Dim b = If(TypeOf c Is Button AndAlso c.Text = yazi, CType(c, Button), Dugme(c, yazi))
            If b IsNot Nothing Then Return b
        Next
        Return Nothing
    End Function

    ''' <summary>A new card, as the program starts it (no message may show).</summary>
    Function YeniKart() As FrmIseAlim
        Dim frm As New FrmIseAlim()
        Assert.Empty(Kullanici.Yap(Sub()
                                       frm.Yeni()
                                       frm.Show()
                                       Application.DoEvents()
                                   End Sub))
        Return frm
    End Function

    ''' <summary>Presses tus (with its modifier keys) while alan has the focus.</summary>
    Sub Tus(alan As Control, tus As Keys)
        GetType(Control).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(alan, {Message.Create(alan.Handle, &H100, New IntPtr(tus And Keys.KeyCode), IntPtr.Zero), tus})
    End Sub

    ''' <summary>Double-clicks row satir of the grid.</summary>
    Sub CiftTikla(grid As DevExpress.XtraGrid.GridControl, satir As Integer)
        CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = satir
        Dim g = CType(grid.Controls(0), DataGridView)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, satir)})
    End Sub

    ''' <summary>Fills the card's required fields and saves it with Kaydet, answering OK, OK.</summary>
    Function Kaydet(frm As FrmIseAlim, adi As String, Optional tcNo As String = "") As Integer
        frm.txtAdi.Text = adi
        frm.txtSoyadi.Text = "Deneme"
        frm.txtTCno.Text = tcNo
        frm.txtdtDogumTarihi.EditValue = New Date(1990, 5, 17)
        frm.txtBasvurlanDepartman.EditValue = 2
        Assert.Equal(New Obredex.Editors.Messages("").Saved, Yap(Sub() frm.BarButtonItem1.PerformClick(), {"OK", "OK"}).Last())
        Return CInt(frm.txtAdayId.Text)
    End Function

    ''' <summary>A small PNG of the given width in the folder.</summary>
    Function Resim(klasor As String, ad As String, en As Integer) As String
        Dim yol = IO.Path.Combine(klasor, ad)
        Using bmp As New Bitmap(en, 8)
            bmp.Save(yol, Imaging.ImageFormat.Png)
        End Using
        Return yol
    End Function
End Module
