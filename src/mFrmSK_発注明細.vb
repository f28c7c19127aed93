Imports GrapeCity.Win.MultiRow

''' <summary>The order detail dialog: the lines of one MGYO of an order slip.</summary>
Public Class mFrmSK_発注明細
    Public mdtbData As New DataTable

    Private Sub mFrmSK_発注明細_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim cnt As Integer = mdtbData.Rows.Count - 1

        mrs発注明細.Visible = False
        mrs発注明細.RowCount = mdtbData.Rows.Count
        mrs発注明細.ScrollBars = ScrollBars.Vertical

        Dim dr As DataRow
        For i As Integer = 0 To cnt
            dr = mdtbData.Rows(i)

            ' A DELDATE of 99999999 marks a deleted line; cells 0 to 5 are coloured.
            If CInt(dr("DELDATE")) = 99999999 Then
                For j As Integer = 0 To 5
                    mrs発注明細.Rows(i).Cells(j).Style.GradientStyle = GradientStyle.None
                    mrs発注明細.Rows(i).Cells(j).Style.BackColor = Color.Orange
                Next
            End If

            mrs発注明細(i, "SIZE").Value = CStr(dr("SIZENM"))
            mrs発注明細(i, "COLO").Value = CStr(dr("COLONM"))
            mrs発注明細(i, "HKOSU").Value = Format(CInt(dr("KOSU")), "#,##0")
            mrs発注明細(i, "SKOSU").Value = Format(CInt(dr("SIKOSU")), "#,##0")
            ' An end date of 0 means not ended, so the cell stays empty.
            mrs発注明細(i, "END1").Value = ""
            If CInt(dr("SIENDDATE")) <> 0 Then
                mrs発注明細(i, "END1").Value = Format(CInt(dr("SIENDDATE")), "0000/00/00")
            End If
        Next

        mrs発注明細.Visible = True
        btn01.Focus()
    End Sub

    Private Sub mFrmSK_発注明細_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F1) Then
            Me.Close()
        End If
    End Sub

    Private Sub btn01_Click(sender As Object, e As EventArgs) Handles btn01.Click
        Me.Close()
    End Sub
End Class
