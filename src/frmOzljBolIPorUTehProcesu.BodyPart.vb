' When the body-part combo selection changes, the handler looks up the matching entry in
' actDataBase.DioTijelaOzljede and writes its ID and description into txtOzlDioTijela.
Partial Public Class frmOzljBolIPorUTehProcesu
    Inherits System.Windows.Forms.Form

    Private Sub cmbOzljDioTijela_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOzljDioTijela.SelectedIndexChanged

        Dim oOz As clsOzljeda
        With actDataBase
            If cmbOzljDioTijela.Items.Count = 0 Then Exit Sub


            ' With no list or no match, txtOzlDioTijela keeps its previous text.
            If .DioTijelaOzljede IsNot Nothing Then
                For Each oOz In .DioTijelaOzljede
                    ' Only the first entry whose OzljedaID equals the combo text is used.
                    If oOz.OzljedaID = cmbOzljDioTijela.Text Then
                        ' The result is the ID, an asterisk, then the description, for example
                        ' "12*Opis".
                        txtOzlDioTijela.Text = cmbOzljDioTijela.Text & "*" & oOz.Opis
                        Exit Sub
                    End If
                Next
            End If
        End With
    End Sub


End Class
