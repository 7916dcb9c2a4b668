Public Class frmEditServer

    ''' <summary>
    ''' Each time the dialog is shown, the grid's current row becomes the selected one, as
    ''' cmdDelete_Click and cmdSet_Click make it, and its values fill the boxes. modEdit reads the
    ''' same selected row as the original values.
    ''' </summary>
    Private Sub frmEditServer_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            frmMain.dgvServer.CurrentRow.Selected = True
            With frmMain.dgvServer.SelectedRows(0)
                txtName.Text = CStr(.Cells(0).Value)
                txtIP.Text = CStr(.Cells(1).Value)
                txtWebsite.Text = CStr(.Cells(2).Value)
                ' Column 3 is the patch number and column 4 the rating.
                txtRating.Text = CStr(.Cells(4).Value)
            End With
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        sEdit_dgvServer()
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
