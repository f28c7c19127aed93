''' <summary>The item information dialog: season, buying kind, the six planning items, item kind and tag.</summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class mFrmSK_品番情報
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn01 = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txt品番 = New System.Windows.Forms.TextBox()
        Me.txt品番名称 = New System.Windows.Forms.TextBox()
        Me.txt部門名称 = New System.Windows.Forms.TextBox()
        Me.lbl企画１ = New System.Windows.Forms.Label()
        Me.lbl企画２ = New System.Windows.Forms.Label()
        Me.lbl企画３ = New System.Windows.Forms.Label()
        Me.lbl企画４ = New System.Windows.Forms.Label()
        Me.lbl企画５ = New System.Windows.Forms.Label()
        Me.lbl企画６ = New System.Windows.Forms.Label()
        Me.lblKISETU = New System.Windows.Forms.Label()
        Me.lblITAK = New System.Windows.Forms.Label()
        Me.lblKIKAK1 = New System.Windows.Forms.Label()
        Me.lblKIKAK2 = New System.Windows.Forms.Label()
        Me.lblKIKAK3 = New System.Windows.Forms.Label()
        Me.lblKIKAK4 = New System.Windows.Forms.Label()
        Me.lblKIKAK5 = New System.Windows.Forms.Label()
        Me.lblKIKAK6 = New System.Windows.Forms.Label()
        Me.lblHINBAN = New System.Windows.Forms.Label()
        Me.lblTAG = New System.Windows.Forms.Label()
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
        Me.lblTitle.Text = "品番情報"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Dim txtBoxes() As System.Windows.Forms.TextBox = {Me.txt品番, Me.txt品番名称, Me.txt部門名称}
        For i As Integer = 0 To 2
            txtBoxes(i).BackColor = System.Drawing.Color.White
            txtBoxes(i).Location = New System.Drawing.Point(8 + i * 196, 34)
            txtBoxes(i).ReadOnly = True
            txtBoxes(i).Size = New System.Drawing.Size(190, 19)
            Me.Controls.Add(txtBoxes(i))
        Next
        '見出し : 値
        Dim lblHeads() As System.Windows.Forms.Label = {New System.Windows.Forms.Label With {.Text = "季節 : "}, New System.Windows.Forms.Label With {.Text = "委託/買取 : "}, Me.lbl企画１, Me.lbl企画２, Me.lbl企画３, Me.lbl企画４, Me.lbl企画５, Me.lbl企画６, New System.Windows.Forms.Label With {.Text = "アイテム区分 : "}, New System.Windows.Forms.Label With {.Text = "タグ : "}}
        Dim lblValues() As System.Windows.Forms.Label = {Me.lblKISETU, Me.lblITAK, Me.lblKIKAK1, Me.lblKIKAK2, Me.lblKIKAK3, Me.lblKIKAK4, Me.lblKIKAK5, Me.lblKIKAK6, Me.lblHINBAN, Me.lblTAG}
        For i As Integer = 0 To 9
            lblHeads(i).Location = New System.Drawing.Point(8, 62 + i * 23)
            lblHeads(i).Size = New System.Drawing.Size(160, 20)
            lblHeads(i).TextAlign = System.Drawing.ContentAlignment.MiddleRight
            lblValues(i).BackColor = System.Drawing.Color.White
            lblValues(i).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblValues(i).Location = New System.Drawing.Point(170, 62 + i * 23)
            lblValues(i).Size = New System.Drawing.Size(300, 20)
            lblValues(i).TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.Controls.Add(lblHeads(i))
            Me.Controls.Add(lblValues(i))
        Next
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(597, 337)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btn01)
        Me.KeyPreview = True
        Me.Name = "mFrmSK_品番情報"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "品番情報"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents btn01 As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' These are public and nothing in this form sets their text, so they show only what the code
    ''' that opens the form writes into them.
    ''' </summary>
    Public WithEvents txt品番 As System.Windows.Forms.TextBox
    Public WithEvents txt品番名称 As System.Windows.Forms.TextBox
    Public WithEvents txt部門名称 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' InitializeComponent gives these six heads no text, unlike the other four heads it creates
    ''' with fixed captions, so they stay blank unless set from outside this form.
    ''' </summary>
    Public WithEvents lbl企画１ As System.Windows.Forms.Label
    Public WithEvents lbl企画２ As System.Windows.Forms.Label
    Public WithEvents lbl企画３ As System.Windows.Forms.Label
    Public WithEvents lbl企画４ As System.Windows.Forms.Label
    Public WithEvents lbl企画５ As System.Windows.Forms.Label
    Public WithEvents lbl企画６ As System.Windows.Forms.Label
    ''' <summary>
    ''' Row i of heads and values sits at y = 62 + 23 × i, so lblTAG (i = 9) is at 269, just above
    ''' the button at 300.
    ''' </summary>
    Public WithEvents lblKISETU As System.Windows.Forms.Label
    Public WithEvents lblITAK As System.Windows.Forms.Label
    Public WithEvents lblKIKAK1 As System.Windows.Forms.Label
    Public WithEvents lblKIKAK2 As System.Windows.Forms.Label
    Public WithEvents lblKIKAK3 As System.Windows.Forms.Label
    Public WithEvents lblKIKAK4 As System.Windows.Forms.Label
    Public WithEvents lblKIKAK5 As System.Windows.Forms.Label
    Public WithEvents lblKIKAK6 As System.Windows.Forms.Label
    Public WithEvents lblHINBAN As System.Windows.Forms.Label
    Public WithEvents lblTAG As System.Windows.Forms.Label

    ''' <summary>
    ''' KeyPreview is set, so F1 closes the form even while a text box has focus.
    ''' </summary>
    Private Sub mFrmSK_品番情報_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F1) Then
            Me.Close()
        End If
    End Sub

    Private Sub btn01_Click(sender As Object, e As EventArgs) Handles btn01.Click
        Me.Close()
    End Sub
End Class
