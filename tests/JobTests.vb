''' <summary>
''' Each job through the program's own default forms, as frmReloadFrom reaches frmEmployee,
''' on a table that holds just the adverts 1 "One" and 2 "Two".
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from exactly the two seeded
    ''' adverts and a freshly shown form.
    ''' </summary>
    Public Sub New()
        Execute("DELETE FROM tblAdvertInfo")
        Execute("INSERT INTO tblAdvertInfo (AdvertID, AdvertTitle) VALUES (1, 'One'), (2, 'Two')")
        ' Showing the default form is what gets the grid filled before any test reads Titles.
        Employee.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a My.Forms default instance to Nothing disposes it, so the next test's Employee
        ' read creates a new form.
        WinGrid_Problem.My.MyProject.Forms.frmEmployee = Nothing
    End Sub

    Private Shared ReadOnly Property Employee As frmEmployee
        Get
            Return WinGrid_Problem.My.MyProject.Forms.frmEmployee
        End Get
    End Property

    Private Shared ReadOnly Property Reload As frmReloadFrom
        Get
            Return WinGrid_Problem.My.MyProject.Forms.frmReloadFrom
        End Get
    End Property

    Private Shared Sub Execute(ByVal sql As String)
        ' Uses the program's own connection string, so the tests work on the same database that
        ' clsEmployee reads and writes.
        Using con As New MySqlConnection(WinGrid_Problem.My.MySettings.Default.ConnectionString), cmd As New MySqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' The AdvertTitle of each row that the grid shows, in its order.
    Private Shared Function Titles() As String()
        ' The new-row placeholder is left out, so the count stays right whether or not the grid
        ' lets users add rows.
        Return (From r As DataGridViewRow In Employee.grdEmployee.Rows Where Not r.IsNewRow Select CStr(r.Cells("AdvertTitle").Value)).ToArray()
    End Function

    ' Lets the forms handle what the X server has sent them.
    Private Shared Sub Settle()
        ' Twenty passes of 10 ms give the forms about 200 ms to take in pointer and layout
        ' messages.
        For i As Integer = 1 To 20
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    <Fact>
    Public Sub Start_FillsTheGridWithEveryRow()
        Assert.Equal({"One", "Two"}, Titles())
    End Sub

    <Fact>
    Public Sub Reload_ShowsARowAddedSinceTheLoad()
        ' The row is added after the form has loaded, so "Three" can appear only if the reload
        ' queries the table again.
        Execute("INSERT INTO tblAdvertInfo (AdvertTitle) VALUES ('Three')")
        Reload.Show()
        Reload.btnReload.PerformClick()
        Assert.Equal({"One", "Two", "Three"}, Titles())
    End Sub

    <Fact>
    Public Sub ReloadWithQuery_ShowsOnlyAdvert1()
        Reload.Show()
        Reload.btnReloadQuery.PerformClick()
        Assert.Equal({"One"}, Titles())
    End Sub

    <Fact>
    Public Sub AddNew_SavesTheSampleRowAndShowsIt()
        Reload.Show()
        Reload.btnAdd.PerformClick()
        ' Index 2 is the third row, after the seeded "One" and "Two".
        Dim row As DataGridViewRow = Employee.grdEmployee.Rows(2)
        ' Skip 1 leaves out the first column, so only the eight saved fields are compared, the
        ' last being today's date as yyyyMMdd.
        Assert.Equal({"This is a Testing", "Created to do the testing", "InterNet", "Driving", "London", "It is a test", "Brirarel", Now.ToString("yyyyMMdd")},
                     (From c As DataGridViewCell In row.Cells Skip 1 Select CStr(c.Value)).ToArray())
    End Sub

    <Fact>
    Public Sub GridLayout_IsReadOnlySelectsRowsAndFillsItsWidth()
        Dim grid As DataGridView = Employee.grdEmployee
        Assert.True(grid.ReadOnly)
        Assert.Equal(DataGridViewSelectionMode.FullRowSelect, grid.SelectionMode)
        Dim filled As Integer = Aggregate c As DataGridViewColumn In grid.Columns Into Sum(c.Width)
        ' The columns together must fill the client width to within 10 pixels, which the stub
        ' gives through Fill sizing when AutoFitStyle is ResizeAllColumns.
        Assert.InRange(filled, grid.ClientSize.Width - 10, grid.ClientSize.Width)
    End Sub

    <Fact>
    Public Sub HeaderTracking_FlagIsSetOnlyOverAHeaderOrAScrollBar()
        ' With a 60-pixel client height, the header and the two rows overflow, so the vertical
        ' scroll bar is shown and can be hovered.
        Employee.ClientSize = New Size(400, 60)
        Settle()
        Dim grid As DataGridView = Employee.grdEmployee
        Dim flag As FieldInfo = GetType(frmEmployee).GetField("bGridHeaderClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim bar As Control = (From c As Control In grid.Controls Where TypeOf c Is VScrollBar).Single()
        ' The real cursor is moved, so these checks need a live display, and Settle lets the mouse
        ' events arrive before the flag is read.
        Dim flagAt = Function(screenPoint As Point)
                         Cursor.Position = screenPoint
                         Settle()
                         Return CBool(flag.GetValue(Employee))
                     End Function
        ' The points lie in the header, then the first row, then the scroll bar, then the row
        ' again, so each True must be cleared again by leaving.
        Assert.Equal({True, False, True, False}, {flagAt(grid.PointToScreen(New Point(40, 10))), flagAt(grid.PointToScreen(New Point(40, 35))),
                                                  flagAt(bar.PointToScreen(New Point(5, 30))), flagAt(grid.PointToScreen(New Point(80, 35)))})
    End Sub
End Class
