Public Class frmEmployee
    ''' <summary>
    ''' The single clsEmployee instance behind both RefreshEmployee overloads and AddNew, so every
    ''' grid load and every save go through the same object.
    ''' </summary>
    Private objEmp As New clsEmployee
    ''' <summary>
    ''' Set True while the pointer is over a grid column header or scroll bar, and reset when it
    ''' leaves one of them; other grid elements leave it unchanged.
    ''' </summary>
    Private bGridHeaderClick As Boolean
    Private Sub grdEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdEmployee.InitializeLayout
        ' Editing is off and a cell click selects the whole row, so the grid behaves as a
        ' read-only list whose columns are stretched to fill its width.
        Me.grdEmployee.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub

    Private Sub grdEmployee_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles grdEmployee.MouseEnterElement
        If TypeOf e.Element Is Infragistics.Win.UltraWinGrid.HeaderUIElement Or TypeOf e.Element Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement Then
            bGridHeaderClick = True
        End If
    End Sub

    Private Sub grdEmployee_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles grdEmployee.MouseLeaveElement
        If TypeOf e.Element Is Infragistics.Win.UltraWinGrid.HeaderUIElement Or TypeOf e.Element Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement Then
            bGridHeaderClick = False
        End If
    End Sub

    Private Sub grdEmployee_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdEmployee.MouseUp
        Dim oCol As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim oElement As Infragistics.Win.UIElement
        Try
            ' Hit-tests the mouse-up point in grid coordinates, then asks that element for the
            ' column it belongs to; any exception from the lookup is swallowed.
            oElement = Me.grdEmployee.DisplayLayout.UIElement.ElementFromPoint(New System.Drawing.Point(e.X, e.Y))
            oCol = oElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridColumn))
        Catch ex As Exception

        End Try
    End Sub


    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub frmEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first load shows the full table through the parameterless overload.
        RefreshEmployee()
    End Sub
    Public Sub RefreshEmployee()
        Me.grdEmployee.DataSource = objEmp.GetDataAsTable
    End Sub
    ''' <summary>
    ''' Binds the grid to whatever GetData returns for the caller's query string, replacing the
    ''' previous data source.
    ''' </summary>
    Public Sub RefreshEmployee(ByVal StrQuery As String)
        Me.grdEmployee.DataSource = objEmp.GetData(StrQuery)
    End Sub
    Private Sub btnCallForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCallForm.Click
        frmReloadFrom.Show()
    End Sub

    Public Sub AddNew()
        With objEmp
            .AdvertTitle = "This is a Testing"
            .AdvertDetial = "Created to do the testing"
            .Media = "InterNet"
            .CostCentre = "Driving"
            .BranchLocation = "London"
            .Response = "It is a test"
            .UserName = "Brirarel"
            ' Stored as text, with the year, month and day as eight zero-padded digits.
            .UpdateDate = String.Format("{0:yyyyMMdd}", Now)
        End With
        ' The properties above must be set before SaveEmp runs; the grid is not reloaded here, so
        ' RefreshEmployee is needed to show the saved row.
        objEmp.SaveEmp()
    End Sub
End Class
