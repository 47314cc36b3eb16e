' Holds the hiring form's shared state and its startup steps: one SQL connection, message and
' conversion helpers, a table for each section of the candidate record, and one change flag per
' section. The constructor attaches each section table's RowChanged and RowDeleted events to a
' handler that sets only that section's flag. Load then registers the grids for layout saving,
' builds the language-level lookup lists and fills the city and department lookups. Because the
' flags react to every row event, loading data into a table marks it as changed until the flags
' are set back to False.
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexIK.Library

Partial Public Class FrmIseAlim
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' The connection string is read from Command.Connection when the form is constructed, so that
    ''' connection must already be set up by then; Bolge and the department lookup both use this
    ''' same connection.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim Con As New ObredexCommon.Obredex.Convert
    Dim Bolge As New ObredexIK.Library.Repository.BolgeDoldur(Baglan, Islemler.MasterName, "", "")
    Dim MasterName As String = Islemler.MasterName
    ''' <summary>
    ''' Turns Nothing into DBNull.Value so it can be used as an ADO.NET parameter value, since a
    ''' parameter whose value is Nothing counts as not supplied; any other value, DBNull included,
    ''' is returned unchanged.
    ''' </summary>
    Private Function SqlValue(value As Object) As Object
        If value Is Nothing Then
            Return DBNull.Value
        End If
        Return value
    End Function

    Public Property TtfonIK As Object

    Dim dtSertifika As New DataTable
    Dim dtBaglanti As New DataTable
    Dim dtReferans As New DataTable
    Dim dtTecrube As New DataTable
    Dim dtHobiler As New DataTable
    Dim dtEgitim As New DataTable
    Dim dtYabanciDil As New DataTable
    Dim dtBeceriler As New DataTable
    ''' <summary>
    ''' Public, unlike the other section tables, so code outside the form can fill it; its row
    ''' events set OzlukDegisiklik.
    ''' </summary>
    Public dtOzlukAday As New DataTable
    Dim dtOzluk As New DataTable

    Public Sub New()
        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra ilk eklediğiniz kodu yoğunlaştırın.

        AddHandler dtSertifika.RowChanged, AddressOf dtSertifika_Changed
        ' RowDeleted is wired as well, so removing a row marks the section as changed just as
        ' adding or editing one does.
        AddHandler dtSertifika.RowDeleted, AddressOf dtSertifika_Changed

        AddHandler dtBaglanti.RowChanged, AddressOf dtBaglanti_Changed
        AddHandler dtBaglanti.RowDeleted, AddressOf dtBaglanti_Changed

        AddHandler dtReferans.RowChanged, AddressOf dtReferans_Changed
        AddHandler dtReferans.RowDeleted, AddressOf dtReferans_Changed

        AddHandler dtTecrube.RowChanged, AddressOf dtTecrube_Changed
        AddHandler dtTecrube.RowDeleted, AddressOf dtTecrube_Changed

        AddHandler dtHobiler.RowChanged, AddressOf dtHobiler_Changed
        AddHandler dtHobiler.RowDeleted, AddressOf dtHobiler_Changed

        AddHandler dtEgitim.RowChanged, AddressOf dtEgitim_Changed
        AddHandler dtEgitim.RowDeleted, AddressOf dtEgitim_Changed

        AddHandler dtYabanciDil.RowChanged, AddressOf dtYabanciDil_Changed
        AddHandler dtYabanciDil.RowDeleted, AddressOf dtYabanciDil_Changed

        AddHandler dtBeceriler.RowChanged, AddressOf dtBeceriler_Changed
        AddHandler dtBeceriler.RowDeleted, AddressOf dtBeceriler_Changed

        AddHandler dtOzlukAday.RowChanged, AddressOf dtOzlukAday_Changed
        AddHandler dtOzlukAday.RowDeleted, AddressOf dtOzlukAday_Changed

        ' The blood group choices are added here in the constructor, so the combo box has its
        ' items before Load runs.
        txtKanGurubu.Properties.Items.AddRange(Arr.KanGrubu)
    End Sub

    ''' <summary>
    ''' One flag per section, set by the handlers below whenever that section's table changes.
    ''' Kaydet and EskiIseAlim set them back to False.
    ''' </summary>
    Private SertifikaDegisiklik As Boolean = False
    Private BaglantiDegisiklik As Boolean = False
    Private ReferansDegisiklik As Boolean = False
    Private TecrubeDegisiklik As Boolean = False
    Private HobilerDegisiklik As Boolean = False
    Private EgitimDegisiklik As Boolean = False
    Private YabanciDilDegisiklik As Boolean = False
    Private BecerilerDegisiklik As Boolean = False
    Private OzlukDegisiklik As Boolean = False
    Private Bekle As Boolean = False

    Private SecimSertifika As Integer = -1
    Private SecimBaglanti As Integer = -1
    Private SecimReferans As Integer = -1
    Private SecimTecrube As Integer = -1
    Private SecimEgitim As Integer = -1
    Private SecimYabanciDil As Integer = -1
    Private SecimBeceriler As Integer = -1
    Dim adayId As Integer = -1
    Dim Arr As New ObredexIK.Library.IArray
    Dim ctrl As New ObredexCommon.Obredex.Calculate.Hesapla

    ''' <summary>
    ''' e.Action is never checked, so every row event sets the flag, including the Commit action
    ''' raised by AcceptChanges and the Add actions raised while a table is being filled.
    ''' </summary>
    Private Sub dtOzlukAday_Changed(sender As Object, e As DataRowChangeEventArgs)
        Try
            OzlukDegisiklik = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub dtBeceriler_Changed(sender As Object, e As DataRowChangeEventArgs)
        Try
            BecerilerDegisiklik = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub dtYabanciDil_Changed(sender As Object, e As DataRowChangeEventArgs)
        Try
            YabanciDilDegisiklik = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub dtEgitim_Changed(sender As Object, e As DataRowChangeEventArgs)
        Try
            EgitimDegisiklik = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub dtHobiler_Changed(sender As Object, e As DataRowChangeEventArgs)
        Try
            HobilerDegisiklik = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub dtTecrube_Changed(sender As Object, e As DataRowChangeEventArgs)
        Try
            TecrubeDegisiklik = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub dtReferans_Changed(sender As Object, e As DataRowChangeEventArgs)
        Try
            ReferansDegisiklik = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub dtBaglanti_Changed(sender As Object, e As DataRowChangeEventArgs)
        Try
            BaglantiDegisiklik = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub dtSertifika_Changed(sender As Object, e As DataRowChangeEventArgs)
        Try
            SertifikaDegisiklik = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmIseAlim_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Each grid and view is passed with the form's name to one SaveRestore object built
            ' from Islemler.LayoutPath and Islemler.KulKod.
            Dim set_save As New ObredexCommon.Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            set_save.EventObject(GridSertifika, Me.Name)
            set_save.EventObject(GridBaglanti, Me.Name)
            set_save.EventObject(GridReferans, Me.Name)
            set_save.EventObject(GridTecrube, Me.Name)
            set_save.EventObject(GridBeceriler, Me.Name)
            set_save.EventObject(GridViewEgitim, Me.Name)
            set_save.EventObject(GridViewYabanciDil, Me.Name)

            ' The language-level lookup stores the integer id and shows the name: a stored 2
            ' appears as "İyi", and 3 is the highest level, "Uzman".
            Dim dtdil As New DataTable
            dtdil.Columns.Add("id", GetType(Integer))
            dtdil.Columns.Add("name", GetType(String))
            dtdil.Rows.Add(0, "Az")
            dtdil.Rows.Add(1, "Orta")
            dtdil.Rows.Add(2, "İyi")
            dtdil.Rows.Add(3, "Uzman")
            secDerece.DataSource = dtdil
            secDerece.ValueMember = "id"
            secDerece.DisplayMember = "name"

            ' The reading and writing scale stops at 2 ("İyi") and has no "Uzman" row, so a stored
            ' 3 has no matching display name here.
            Dim dtoky As New DataTable
            dtoky.Columns.Add("id", GetType(Integer))
            dtoky.Columns.Add("name", GetType(String))
            dtoky.Rows.Add(0, "Az")
            dtoky.Rows.Add(1, "Orta")
            dtoky.Rows.Add(2, "İyi")
            secOkuYaz.DataSource = dtoky
            secOkuYaz.ValueMember = "id"
            secOkuYaz.DisplayMember = "name"

            Dim rep As New ObredexIK.Library.Repository
            ' The city list comes through Bolge, which was created with Baglan and
            ' Islemler.MasterName; the department lookup uses the same connection with
            ' Islemler.IKName.
            Bolge.IlDoldur(txtODurumuSehir)
            rep.LookDepartman(Baglan, Islemler.IKName, txtBasvurlanDepartman)


        Catch ex As Exception
            ' Any error in these steps is shown through Msg.Hata and the form still opens, with
            ' only the lookups that were filled before the error.
            Msg.Hata(ex)
        End Try
    End Sub
End Class
