Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace ObredexIK.Library
    ''' <summary>
    ''' Fills editors from the HR and Master databases. A closed connection is opened for the read
    ''' and closed again; an open one is left open.
    ''' </summary>
    Public Class Repository
        Friend Shared Function Sorgu(baglanti As SqlConnection, sql As String, ParamArray parametreler As SqlParameter()) As DataTable
            Using komut As New SqlCommand(sql, baglanti)
                komut.Parameters.AddRange(parametreler)
                Dim dt As New DataTable
                Using da As New SqlDataAdapter(komut)
                    da.Fill(dt)
                End Using
                Return dt
            End Using
        End Function

        Private Shared Function Departmanlar(baglanti As SqlConnection, ikName As String) As DataTable
            Return Sorgu(baglanti, "select DEPID, DEPADI from " & ikName & "..TIK_DEPARTMAN order by DEPADI")
        End Function

        ''' <summary>Departments in a lookup: the id is the value, the name is shown.</summary>
        Public Sub LookDepartman(baglanti As SqlConnection, ikName As String, edit As LookUpEdit)
            edit.Properties.DataSource = Departmanlar(baglanti, ikName)
            edit.Properties.ValueMember = "DEPID"
            edit.Properties.DisplayMember = "DEPADI"
        End Sub

        ''' <summary>A grid column's lookup of department id to name.</summary>
        Public Class DepartmanGrid
            Inherits RepositoryItemLookUpEdit

            Public Sub New(baglanti As SqlConnection, ikName As String)
                DataSource = Departmanlar(baglanti, ikName)
                ValueMember = "DEPID"
                DisplayMember = "DEPADI"
                NullText = ""
            End Sub
        End Class

        ''' <summary>Province and district names for combo boxes, from the Master database.</summary>
        Public Class BolgeDoldur
            Private ReadOnly Baglanti As SqlConnection
            Private ReadOnly MasterName As String

            ''' <summary>ilKod and secili come from the callers' signature; the combos keep their value on a refill.</summary>
            Public Sub New(baglanti As SqlConnection, masterName As String, ilKod As String, secili As String)
                Me.Baglanti = baglanti
                Me.MasterName = masterName
            End Sub

            Public Sub IlDoldur(combo As ComboBoxEdit)
                IlCombo("", combo)
            End Sub

            ''' <summary>Provinces whose names start with filtre.</summary>
            Public Sub IlCombo(filtre As String, combo As ComboBoxEdit)
                Doldur(combo, Sorgu(Baglanti, "select ILADI from " & MasterName & "..TGN_IL where ILADI like @pFiltre order by ILADI",
                                    New SqlParameter("@pFiltre", filtre & "%")))
            End Sub

            ''' <summary>Districts of the province named ilAdi.</summary>
            Public Sub IlceCombo(ilAdi As String, combo As ComboBoxEdit)
                Doldur(combo, Sorgu(Baglanti, "select c.ILCEADI from " & MasterName & "..TGN_ILCE c inner join " & MasterName &
                                    "..TGN_IL i on i.ILKOD = c.ILKOD where i.ILADI = @pIlAdi order by c.ILCEADI",
                                    New SqlParameter("@pIlAdi", ilAdi)))
            End Sub

            Private Sub Doldur(combo As ComboBoxEdit, dt As DataTable)
                combo.Properties.Items.Clear()
                For Each satir As DataRow In dt.Rows
                    combo.Properties.Items.Add(satir(0).ToString)
                Next
            End Sub
        End Class
    End Class
End Namespace
