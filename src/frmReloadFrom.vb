''' <summary>
''' Each button hides this dialog, has the default frmEmployee form reload, then closes; Reload
''' Query passes a fixed tblAdvertInfo query, Add calls AddNew first, and Reload calls
''' RefreshEmployee with no argument.
''' </summary>
Public Class frmReloadFrom

    Private Sub btnReloadQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReloadQuery.Click
        Dim StrQ As String
        StrQ = "SELECT * FROM tblAdvertInfo Where AdvertID = '1'"
        ' Hidden first so the dialog is gone while the default frmEmployee reloads, and closed
        ' only after.
        Me.Hide()
        frmEmployee.RefreshEmployee(StrQ)
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Me.Hide()
        With frmEmployee
            ' AddNew runs before RefreshEmployee, so the reload comes after the add.
            .AddNew()
            .RefreshEmployee()
        End With

        Me.Close()
    End Sub

    Private Sub btnReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReload.Click
        Me.Hide()
        frmEmployee.RefreshEmployee()
        Me.Close()
    End Sub
End Class
