<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mFrmSK_発注明細
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.btn01 = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txt品番 = New System.Windows.Forms.TextBox()
        Me.txt品番名称 = New System.Windows.Forms.TextBox()
        Me.txt部門名称 = New System.Windows.Forms.TextBox()
        Me.txtHKosu = New System.Windows.Forms.TextBox()
        Me.txtSKosu = New System.Windows.Forms.TextBox()
        Me.mrs発注明細 = New GrapeCity.Win.MultiRow.GcMultiRow()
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
        Me.lblTitle.Text = "発注明細情報"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Dim txtBoxes() As System.Windows.Forms.TextBox = {Me.txt品番, Me.txt品番名称, Me.txt部門名称, Me.txtHKosu, Me.txtSKosu}
        Dim strCaptions() As String = {"品番コード", "品番名称", "アイテム", "発注数", "仕入数"}
        Dim intLeft() As Integer = {0, 126, 252, 412, 502}
        Dim intWidth() As Integer = {126, 126, 160, 90, 90}
        For i As Integer = 0 To 4
            Me.Controls.Add(New System.Windows.Forms.Label With {.BackColor = Me.lblTitle.BackColor, .ForeColor = System.Drawing.Color.White, .Location = New System.Drawing.Point(intLeft(i), 28), .Size = New System.Drawing.Size(intWidth(i), 18), .Text = strCaptions(i), .TextAlign = System.Drawing.ContentAlignment.MiddleCenter})
            txtBoxes(i).BackColor = System.Drawing.Color.White
            txtBoxes(i).Location = New System.Drawing.Point(intLeft(i), 46)
            txtBoxes(i).ReadOnly = True
            txtBoxes(i).Size = New System.Drawing.Size(intWidth(i), 19)
            Me.Controls.Add(txtBoxes(i))
        Next
        Me.txtHKosu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSKosu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mrs発注明細.AllowUserToAddRows = False
        Me.mrs発注明細.AllowUserToDeleteRows = False
        CellStyle1.GradientColors = New System.Drawing.Color() {System.Drawing.Color.LightCyan}
        CellStyle1.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.Vertical
        CellStyle1.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Gradient
        Me.mrs発注明細.AlternatingRowsDefaultCellStyle = CellStyle1
        Me.mrs発注明細.Location = New System.Drawing.Point(0, 66)
        Me.mrs発注明細.Size = New System.Drawing.Size(598, 224)
        Me.mrs発注明細.Template = New FrmSK_DENP_DISP.Template_FrmSK_DENP_DISP発注明細()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(597, 337)
        Me.ControlBox = False
        Me.Controls.Add(Me.mrs発注明細)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btn01)
        Me.KeyPreview = True
        Me.Name = "mFrmSK_発注明細"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "発注明細"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents btn01 As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Public WithEvents txt品番 As System.Windows.Forms.TextBox
    Public WithEvents txt品番名称 As System.Windows.Forms.TextBox
    Public WithEvents txt部門名称 As System.Windows.Forms.TextBox
    Public WithEvents txtHKosu As System.Windows.Forms.TextBox
    Public WithEvents txtSKosu As System.Windows.Forms.TextBox
    Friend WithEvents mrs発注明細 As GrapeCity.Win.MultiRow.GcMultiRow
End Class
