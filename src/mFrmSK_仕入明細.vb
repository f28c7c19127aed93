' Lists the rows of the public table mdtbData in the multi-row grid mrs仕入明細 once the form is
' shown, so the caller must fill that table first. The form closes on F1 or on the button.
Imports GrapeCity.Win.MultiRow
Public Class mFrmSK_仕入明細
    Public mdtbData As New DataTable

    Private Sub mFrmSK_仕入明細_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim cnt As Integer = mdtbData.Rows.Count - 1

        mrs仕入明細.Visible = False
        mrs仕入明細.RowCount = mdtbData.Rows.Count
        mrs仕入明細.ScrollBars = ScrollBars.Vertical

        Dim dr As DataRow
        For i As Integer = 0 To cnt
            dr = mdtbData.Rows(i)

            ' A row whose DELDATE equals 99999999 gets orange on its first five cells. The
            ' gradient is cleared so the plain back color shows.
            If CInt(dr("DELDATE")) = 99999999 Then
                For j As Integer = 0 To 4
                    mrs仕入明細.Rows(i).Cells(j).Style.GradientStyle = GradientStyle.None
                    mrs仕入明細.Rows(i).Cells(j).Style.BackColor = Color.Orange
                Next
            End If

            mrs仕入明細(i, "JAN").Value = CStr(dr("JAN"))
            mrs仕入明細(i, "SIZE").Value = CStr(dr("SIZENM"))
            mrs仕入明細(i, "COLO").Value = CStr(dr("COLONM"))
            ' The quantity is shown with thousands separators, so 1234 becomes "1,234".
            mrs仕入明細(i, "SKOSU").Value = Format(CInt(dr("KOSU")), "#,##0")
        Next

        mrs仕入明細.Visible = True
        mrs仕入明細.Focus()
        btn01.Focus()
    End Sub

    Private Sub mFrmSK_仕入明細_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F1) Then
            Me.Close()
        End If
    End Sub

    Private Sub btn01_Click(sender As Object, e As EventArgs) Handles btn01.Click
        Me.Close()
    End Sub
End Class
