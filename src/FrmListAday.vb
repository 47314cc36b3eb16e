' Loads every row of the TIK_ISEALIMADAY table from the database named by IKName into a grid,
' newest ADAYID first, and lets the user act on one. The flagged constructor sets dialog mode
' before Liste fills the grid. In dialog mode a double-click appends the focused ADAYID to Iresult
' and sets DialogResult to OK. Otherwise it opens FrmIseAlim for that candidate. Liste reuses the
' form-level connection Baglan, and the refresh and edit buttons reuse Liste and the double-click
' handler.
Imports ObredexIK.Library.Repository

Public Class FrmListAday
    Dim Baglan As New SqlClient.SqlConnection
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Public FormDialog As Boolean = False
    ''' <summary>
    ''' Each confirmed double-click in dialog mode appends one more ADAYID, converted from its
    ''' string form to Integer when added.
    ''' </summary>
    Public Iresult As New List(Of Integer)

    Sub New(_formdialog As Boolean)
        InitializeComponent()
        Try
            FormDialog = _formdialog
            Dim connIK As New SqlClient.SqlConnection()
            ' Falls back to an empty string when the shared connection string is Nothing; connIK
            ' is handed unopened to the department column editor.
            connIK.ConnectionString = If(IsNothing(ObredexCommon.Islemler.Command.Connection.ConnectionString), "", ObredexCommon.Islemler.Command.Connection.ConnectionString)
            colADAYBASVURUDEP.ColumnEdit = New DepartmanGrid(connIK, ObredexCommon.Islemler.IKName)

            Liste()
            If FormDialog Then
                Bar2.Visible = False
            Else
                Bar2.Visible = True
            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Leaves FormDialog False and never calls Liste, so the grid stays empty until Yenile is
    ''' clicked.
    ''' </summary>
    Sub New()

        InitializeComponent()

    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle is not a data row, so nothing happens unless a data row is
            ' focused.
            If GridView1.FocusedRowHandle >= 0 Then
                If FormDialog Then
                    Iresult.Add(GridView1.GetFocusedRowCellValue("ADAYID").ToString)
                    Me.DialogResult = DialogResult.OK
                Else
                    Dim f As New FrmIseAlim()
                    f.EskiIseAlim(GridView1.GetFocusedRowCellValue("ADAYID").ToString.Trim)
                    f.Show()
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Sub Liste()

        Try
            ' The connection string is copied only on the first call; later changes to the shared
            ' string are not picked up.
            If Baglan.ConnectionString = "" Then
                Baglan.ConnectionString = ObredexCommon.Islemler.Command.Connection.ConnectionString
            End If
            ' Closing first keeps Open from failing on an already open connection.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim ObredexCMD As New SqlClient.SqlCommand
            Dim dtAdapter As SqlClient.SqlDataAdapter
            Dim Dt As DataTable
            ObredexCMD.Connection = Baglan
            ObredexCMD.CommandText = "select * from " & ObredexCommon.Islemler.IKName & "..TIK_ISEALIMADAY WITH(NOLOCK) ORDER BY ADAYID DESC "
            dtAdapter = New SqlClient.SqlDataAdapter(ObredexCMD)
            Dt = New DataTable
            dtAdapter.Fill(Dt)
            GridControl1.DataSource = Dt
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception
            ' On any failure the connection is closed and the error is shown through Msg.Hata.
            Baglan.Close()
            Msg.Hata(ex)
        End Try


    End Sub

    Private Sub FrmListAday_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim set_save As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            set_save.EventObject(GridView1, Me.Name)
            Dim grd As New ObredexCommon.Obredex.Views.Grid(GridView1)
            grd.ListeAyar(50, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDuzenle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDuzenle.ItemClick
        ' Editing reuses the double-click path, so it behaves the same in either mode.
        GridControl1_DoubleClick(sender, e)
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Dim f As New ObredexForms.FrmExport(GridView1, "İşe Alım Aday Listesi")
            f.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Liste()
    End Sub
End Class
