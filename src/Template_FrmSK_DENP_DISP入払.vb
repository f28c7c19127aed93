Imports GrapeCity.Win.MultiRow

''' <summary>
''' The line layout of receipts (40) and payments (41): a row header cell, then code, name, account,
''' account name, memo and three amounts. The ten column header cells take strEL_40 / strEL_41
''' entries 0 to 9; the memo spans three of them.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.ComponentModel.ToolboxItem(True)> _
Public Class Template_FrmSK_DENP_DISP入払
    Inherits Template

    ''' <summary>
    ''' Width 767 equals KEI3's left edge 702 plus its width 65. The first 42 pixels hold the row
    ''' header and the eleventh column header cell, which is placed at x 0.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim intLeft() As Integer = {42, 112, 242, 302, 362, 422, 472, 572, 637, 702, 0}
        Dim intWidth() As Integer = {70, 130, 60, 60, 60, 50, 100, 65, 65, 65, 42}
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.RowHeaderCell1 = New GrapeCity.Win.MultiRow.RowHeaderCell()
        Me.SIIRE = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.SIIRENM = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.KAMOKU = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.KAMOKUNM = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.BIKOU = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.KEI1 = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.KEI2 = New GrapeCity.Win.MultiRow.TextBoxCell()
        Me.KEI3 = New GrapeCity.Win.MultiRow.TextBoxCell()
        '
        'ColumnHeaderSection1
        '
        CellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.ForeColor = System.Drawing.SystemColors.Info
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        For i As Integer = 0 To 10
            Me.ColumnHeaderSection1.Cells.Add(New GrapeCity.Win.MultiRow.ColumnHeaderCell() With {.Name = "ColumnHeaderCell" & (i + 1), .Location = New System.Drawing.Point(intLeft(i), 0), .Size = New System.Drawing.Size(intWidth(i), 22), .Style = CellStyle1})
        Next
        Me.ColumnHeaderSection1.Height = 22
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        '
        'Row
        '
        CellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle3.BackColor = System.Drawing.SystemColors.Window
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle4.BackColor = System.Drawing.SystemColors.Window
        CellStyle4.Font = CellStyle3.Font
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.RowHeaderCell1.Name = "RowHeaderCell1"
        Me.RowHeaderCell1.ShowIndicator = False
        Me.RowHeaderCell1.Size = New System.Drawing.Size(42, 20)
        Me.RowHeaderCell1.Style = CellStyle2
        Me.RowHeaderCell1.ValueFormat = "%1%"
        Me.SIIRE.Name = "SIIRE"
        Me.SIIRE.Location = New System.Drawing.Point(42, 0)
        Me.SIIRE.Size = New System.Drawing.Size(70, 20)
        Me.SIIRE.Style = CellStyle4
        Me.SIIRENM.Name = "SIIRENM"
        Me.SIIRENM.Location = New System.Drawing.Point(112, 0)
        Me.SIIRENM.Size = New System.Drawing.Size(130, 20)
        Me.SIIRENM.Style = CellStyle3
        Me.BIKOU.Name = "BIKOU"
        Me.BIKOU.Location = New System.Drawing.Point(242, 0)
        Me.BIKOU.Size = New System.Drawing.Size(180, 20)
        Me.BIKOU.Style = CellStyle3
        Me.KAMOKU.Name = "KAMOKU"
        Me.KAMOKU.Location = New System.Drawing.Point(422, 0)
        Me.KAMOKU.Size = New System.Drawing.Size(50, 20)
        Me.KAMOKU.Style = CellStyle4
        Me.KAMOKUNM.Name = "KAMOKUNM"
        Me.KAMOKUNM.Location = New System.Drawing.Point(472, 0)
        Me.KAMOKUNM.Size = New System.Drawing.Size(100, 20)
        Me.KAMOKUNM.Style = CellStyle3
        Me.KEI1.Name = "KEI1"
        Me.KEI1.Location = New System.Drawing.Point(572, 0)
        Me.KEI1.Size = New System.Drawing.Size(65, 20)
        Me.KEI1.Style = CellStyle4
        Me.KEI2.Name = "KEI2"
        Me.KEI2.Location = New System.Drawing.Point(637, 0)
        Me.KEI2.Size = New System.Drawing.Size(65, 20)
        Me.KEI2.Style = CellStyle4
        Me.KEI3.Name = "KEI3"
        Me.KEI3.Location = New System.Drawing.Point(702, 0)
        Me.KEI3.Size = New System.Drawing.Size(65, 20)
        Me.KEI3.Style = CellStyle4
        Me.Row.Cells.Add(Me.RowHeaderCell1)
        Me.Row.Cells.Add(Me.SIIRE)
        Me.Row.Cells.Add(Me.SIIRENM)
        Me.Row.Cells.Add(Me.KAMOKU)
        Me.Row.Cells.Add(Me.KAMOKUNM)
        Me.Row.Cells.Add(Me.BIKOU)
        Me.Row.Cells.Add(Me.KEI1)
        Me.Row.Cells.Add(Me.KEI2)
        Me.Row.Cells.Add(Me.KEI3)
        Me.Row.Height = 20
        '
        'Template_FrmSK_DENP_DISP入払
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Width = 767
    End Sub
    Friend WithEvents RowHeaderCell1 As GrapeCity.Win.MultiRow.RowHeaderCell
    Friend WithEvents SIIRE As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents SIIRENM As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents KAMOKU As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents KAMOKUNM As GrapeCity.Win.MultiRow.TextBoxCell
    ''' <summary>
    ''' Added to the row after KAMOKU and KAMOKUNM, so by cell index it comes sixth, though it is
    ''' drawn to the left of them at x 242.
    ''' </summary>
    Friend WithEvents BIKOU As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents KEI1 As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents KEI2 As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents KEI3 As GrapeCity.Win.MultiRow.TextBoxCell
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
End Class
