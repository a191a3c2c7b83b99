' Tracks unsaved edits on a form holding seven numbered rows of document fields: a name, an
' issuer, a number and an issue date. One shared change handler watches every row's text boxes and
' two radio buttons. When the project is in interactive mode and saving is enabled, it raises the
' form's DataChanged flag and tints the save button SkyBlue. A separate KeyDown handler for each
' row listens to that row's four text boxes for the Enter key.
Option Strict Off
Option Explicit On


Partial Public Class frmPodOOstOsposobljavanjima
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handle list ties all 28 row text boxes and both radio buttons to this handler, so any
    ''' change to a field or to the radio choice takes the same path.
    ''' </summary>
    Private Sub txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.TextChanged, txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.TextChanged, txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.TextChanged, txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.TextChanged, txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.TextChanged, txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.TextChanged, txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.TextChanged, txtIspJeIzdao1.TextChanged, txtIspJeIzdao2.TextChanged, txtIspJeIzdao3.TextChanged, txtIspJeIzdao4.TextChanged, txtIspJeIzdao5.TextChanged, txtIspJeIzdao6.TextChanged, txtIspJeIzdao7.TextChanged, txtBrojIsprave1.TextChanged, txtBrojIsprave2.TextChanged, txtBrojIsprave3.TextChanged, txtBrojIsprave4.TextChanged, txtBrojIsprave5.TextChanged, txtBrojIsprave6.TextChanged, txtBrojIsprave7.TextChanged, rbNeposredni.CheckedChanged, rbPosIliOvlastenik.CheckedChanged, txtDatIzdIsprave3.TextChanged, txtDatIzdIsprave3.TextChanged, txtDatIzdIsprave2.TextChanged, txtDatIzdIsprave4.TextChanged, txtDatIzdIsprave5.TextChanged, txtDatIzdIsprave7.TextChanged, txtDatIzdIsprave1.TextChanged, txtDatIzdIsprave6.TextChanged
        ' Changes that arrive while actProject.InterMode is False are ignored entirely, so neither
        ' DataChanged nor the button colour is touched.
        If actProject.InterMode = False Then Exit Sub
        ' The edit counts as unsaved only while the save button is enabled; otherwise DataChanged
        ' keeps whatever value it already had.
        If butSpremi.Enabled = True Then
            DataChanged = True
            ' The colour change is the visible sign of pending changes and is set together with
            ' DataChanged.
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Each row has its own KeyDown handler, joined to the four text boxes that share that row's
    ''' numeric suffix; this one serves row 1.
    ''' </summary>
    Private Sub txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.KeyDown, txtIspJeIzdao1.KeyDown, txtBrojIsprave1.KeyDown, txtDatIzdIsprave1.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub
    Private Sub txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.KeyDown, txtIspJeIzdao2.KeyDown, txtBrojIsprave2.KeyDown, txtDatIzdIsprave2.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub
    Private Sub txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.KeyDown, txtIspJeIzdao3.KeyDown, txtBrojIsprave3.KeyDown, txtDatIzdIsprave3.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub
    Private Sub txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.KeyDown, txtIspJeIzdao4.KeyDown, txtBrojIsprave4.KeyDown, txtDatIzdIsprave4.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub
    Private Sub txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.KeyDown, txtIspJeIzdao5.KeyDown, txtBrojIsprave5.KeyDown, txtDatIzdIsprave5.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub
    Private Sub txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.KeyDown, txtIspJeIzdao6.KeyDown, txtBrojIsprave6.KeyDown, txtDatIzdIsprave6.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub
    ''' <summary>
    ''' Row 7 is the last row and follows the same pattern as rows 1 to 6.
    ''' </summary>
    Private Sub txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.KeyDown, txtIspJeIzdao7.KeyDown, txtBrojIsprave7.KeyDown, txtDatIzdIsprave7.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

End Class
