''' <summary>
''' The payment details dialog of a sales slip: one line per payment row, with kind, amount, credit
''' kind and count. mstrTender holds the title (0) and the five column heads (1 to 5).
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class mFrmSK_TENDER_Disp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must hold at least six entries before the form is shown, since Shown reads indexes 0 to 5.
    ''' </summary>
    Public mstrTender() As String
    ''' <summary>
    ''' Read only in Shown, so fill it first; each column used there must exist and not be DBNull,
    ''' as CInt, CLng and CStr throw on DBNull.
    ''' </summary>
    Public mdtbTender As New DataTable

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn01 = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lvwTender = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        Me.btn01.BackColor = System.Drawing.Color.LightCoral
        Me.btn01.Location = New System.Drawing.Point(8, 300)
        Me.btn01.Size = New System.Drawing.Size(94, 28)
        Me.btn01.Text = "F1 戻る"
        Me.btn01.UseVisualStyleBackColor = False
        Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTitle.Size = New System.Drawing.Size(596, 26)
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lvwTender.FullRowSelect = True
        Me.lvwTender.GridLines = True
        Me.lvwTender.Location = New System.Drawing.Point(0, 30)
        Me.lvwTender.Size = New System.Drawing.Size(597, 260)
        Me.lvwTender.View = System.Windows.Forms.View.Details
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(597, 337)
        Me.ControlBox = False
        Me.Controls.Add(Me.lvwTender)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btn01)
        Me.KeyPreview = True
        Me.Name = "mFrmSK_TENDER_Disp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents btn01 As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lvwTender As System.Windows.Forms.ListView

    Private Sub mFrmSK_TENDER_Disp_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Index 0 is padding so the widths line up with mstrTender(1) to (5); the five widths add
        ' up to 570, inside the 597-pixel list.
        Dim intWidth() As Integer = {0, 180, 110, 70, 160, 50}
        Me.Text = mstrTender(0)
        lblTitle.Text = mstrTender(0)
        For i As Integer = 1 To 5
            lvwTender.Columns.Add(mstrTender(i), intWidth(i), If(i = 2 Or i = 5, HorizontalAlignment.Right, HorizontalAlignment.Left))
        Next
        For Each dr As DataRow In mdtbTender.Rows
            ' A row with KEI 3 and KINGAKU 12345 shows "3:" and then KEINM, then "12,345".
            Dim objItem As New ListViewItem({Format(CInt(dr("KEI")), "#0") & ":" & CStr(dr("KEINM")), Format(CLng(dr("KINGAKU")), "#,##0"),
                                             Format(CInt(dr("CREJIT")), "#0"), CStr(dr("CREJITNM")), Format(CInt(dr("KAISU")), "#0")})
            ' A DELDATE of 99999999 marks a deleted row.
            If CInt(dr("DELDATE")) = 99999999 Then objItem.BackColor = Color.Orange
            lvwTender.Items.Add(objItem)
        Next
        btn01.Focus()
    End Sub

    Private Sub mFrmSK_TENDER_Disp_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F1) Then
            Me.Close()
        End If
    End Sub

    Private Sub btn01_Click(sender As Object, e As EventArgs) Handles btn01.Click
        Me.Close()
    End Sub
End Class
