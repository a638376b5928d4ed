''' <summary>
''' One advert row of tblAdvertInfo: reads the table for the grid and saves its own fields as a new row.
''' </summary>
Public Class clsEmployee
    Public Property AdvertTitle As String
    Public Property AdvertDetial As String
    Public Property Media As String
    Public Property CostCentre As String
    Public Property BranchLocation As String
    Public Property Response As String
    Public Property UserName As String
    Public Property UpdateDate As String

    Public Function GetDataAsTable() As DataTable
        Return GetData("SELECT * FROM tblAdvertInfo")
    End Function

    ''' <summary>
    ''' Runs the query text as it is given and returns its rows.
    ''' </summary>
    Public Function GetData(ByVal StrQuery As String) As DataTable
        Dim dt As New DataTable
        Using con As New MySqlConnection(My.Settings.ConnectionString)
            Dim da As New MySqlDataAdapter(StrQuery, con)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Inserts the current field values as a new row.
    ''' </summary>
    Public Sub SaveEmp()
        Using con As New MySqlConnection(My.Settings.ConnectionString)
            Dim cmd As New MySqlCommand("INSERT INTO tblAdvertInfo (AdvertTitle, AdvertDetial, Media, CostCentre, BranchLocation, Response, UserName, UpdateDate) " & _
                "VALUES (@AdvertTitle, @AdvertDetial, @Media, @CostCentre, @BranchLocation, @Response, @UserName, @UpdateDate)", con)
            With cmd.Parameters
                .AddWithValue("@AdvertTitle", AdvertTitle)
                .AddWithValue("@AdvertDetial", AdvertDetial)
                .AddWithValue("@Media", Media)
                .AddWithValue("@CostCentre", CostCentre)
                .AddWithValue("@BranchLocation", BranchLocation)
                .AddWithValue("@Response", Response)
                .AddWithValue("@UserName", UserName)
                .AddWithValue("@UpdateDate", UpdateDate)
            End With
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
