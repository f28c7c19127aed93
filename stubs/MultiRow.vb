' Stand-in for the commercial GrapeCity MultiRow grid (GrapeCity.Win.MultiRow), which cannot be had here.
' It holds only the members that the program's forms and templates use. GcMultiRow lays out the
' template's column header cells and one copy of the row's cells per row, draws each value with its
' font and colours, scrolls vertically and raises CellContentClick when a ButtonCell is clicked.
Namespace GrapeCity.Win.MultiRow

    Public Enum LineStyle
        None
        Thin
    End Enum
    Public Enum MultiRowTriState
        NotSet
        [True]
        [False]
    End Enum
    Public Enum MultiRowContentAlignment
        NotSet
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum
    Public Enum TextEffect
        NotSet
        Flat
    End Enum
    Public Enum MultiRowTextImageRelation
        NotSet
        ImageBeforeText
    End Enum
    Public Enum MultiRowSelectionMode
        ContainedCells
        CellRange
        AllRows
        Row
        AllCells
    End Enum
    Public Enum ImeSentenceMode
        NotSet
        Normal
        Close
    End Enum
    Public Enum HoverDirection
        None
    End Enum
    Public Enum ResizeMode
        None
    End Enum
    Public Enum GradientStyle
        NotSet
        None
        Horizontal
        Vertical
        Gradient
    End Enum
    Public Enum GradientDirection
        NotSet
        Vertical
        Center
    End Enum
    Public Enum CellButtonVisibility
        Visible
        NotShown
    End Enum

    Public Class Line
        Public Property Style As LineStyle
        Public Property Color As Color
        Public Sub New(ByVal style As LineStyle, ByVal color As Color)
            Me.Style = style
            Me.Color = color
        End Sub
    End Class

    Public Class Border
        Public Property Top As Line
        Public Property Bottom As Line
        Public Property Left As Line
        Public Property Right As Line
        Public Property Outline As Line
    End Class

    ''' <summary>Empty colours and Nothing mean "not set": the template cell's style applies.</summary>
    Public Class CellStyle
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property DisabledForeColor As Color
        Public Property SelectionForeColor As Color
        Public Property Font As Font
        Public Property Border As Border
        Public Property ImageAlign As MultiRowContentAlignment
        Public Property ImeMode As ImeMode
        Public Property ImeSentenceMode As ImeSentenceMode
        Public Property Multiline As MultiRowTriState
        Public Property WordWrap As MultiRowTriState
        Public Property TextAlign As MultiRowContentAlignment
        Public Property TextAngle As Single
        Public Property TextEffect As TextEffect
        Public Property TextImageRelation As MultiRowTextImageRelation
        Public Property TextIndent As Integer
        Public Property GradientColors As Color()
        Public Property GradientDirection As GradientDirection
        Public Property GradientStyle As GradientStyle
    End Class

    Public Class Cell
        Public Property Name As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property Style As New CellStyle
        Public Property TabIndex As Integer
        Public Property Value As Object
        Public Property Selectable As Boolean = True
        Public Property SelectionMode As MultiRowSelectionMode
        Public Property FlatStyle As FlatStyle
        Public Property HoverDirection As HoverDirection
        Public Property ResizeMode As ResizeMode
        ''' <summary>The template cell that a row's cell was copied from.</summary>
        Friend Property Source As Cell

        Friend Overridable Function Text(ByVal rowIndex As Integer) As String
            Return If(Value Is Nothing, "", Value.ToString())
        End Function
    End Class

    Public Class TextBoxCell
        Inherits Cell
    End Class
    Public Class ButtonCell
        Inherits Cell
    End Class
    Public Class ColumnHeaderCell
        Inherits Cell
    End Class
    Public Class NumericUpDownCell
        Inherits Cell
        Public Property ShowSpinButton As CellButtonVisibility
        Public Property ThousandsSeparator As Boolean
    End Class
    Public Class RowHeaderCell
        Inherits Cell
        Public Property ShowIndicator As Boolean = True
        Public Property ValueFormat As String = ""

        Friend Overrides Function Text(ByVal rowIndex As Integer) As String
            Return CType(If(Source, Me), RowHeaderCell).ValueFormat.Replace("%1%", CStr(rowIndex + 1))
        End Function
    End Class

    Public Class CellCollection
        Inherits System.Collections.ObjectModel.Collection(Of Cell)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Cell
            Get
                For Each objCell As Cell In Me
                    If objCell.Name = name Then Return objCell
                Next
                Throw New ArgumentException("No cell named " & name)
            End Get
        End Property
    End Class

    Public Class Section
        Public Property Name As String
        Public Property Height As Integer
        Public Property Border As Border
        Public ReadOnly Property Cells As New CellCollection
    End Class
    Public Class Row
        Inherits Section
    End Class
    Public Class ColumnHeaderSection
        Inherits Section
    End Class

    Public Class ColumnHeaderSectionCollection
        Inherits System.Collections.ObjectModel.Collection(Of ColumnHeaderSection)

        Public Sub AddRange(ByVal sections As ColumnHeaderSection())
            For Each objSection As ColumnHeaderSection In sections
                Add(objSection)
            Next
        End Sub
    End Class

    Public Class Template
        Inherits System.ComponentModel.Component
        Public ReadOnly Property Row As New Row
        Public ReadOnly Property ColumnHeaders As New ColumnHeaderSectionCollection
        Public Property Width As Integer
    End Class

    Public Class CellEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property CellName As String
        Public Sub New(ByVal rowIndex As Integer, ByVal cellName As String)
            Me.RowIndex = rowIndex
            Me.CellName = cellName
        End Sub
    End Class

    Public Class GcMultiRow
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private mobjTemplate As Template
        Private ReadOnly mobjScroll As New VScrollBar With {.Dock = DockStyle.Right, .Visible = False}
        Public ReadOnly Property Rows As New List(Of Row)
        Public Property AlternatingRowsDefaultCellStyle As New CellStyle
        Public Property AllowUserToAddRows As Boolean
        Public Property AllowUserToDeleteRows As Boolean
        Public Property AllowUserToResize As Boolean
        Public Property AllowUserToZoom As Boolean
        Public Property ScrollBars As ScrollBars = ScrollBars.Both
        Public Event CellContentClick As EventHandler(Of CellEventArgs)

        Public Sub New()
            DoubleBuffered = True
            BackColor = SystemColors.AppWorkspace
            Controls.Add(mobjScroll)
            AddHandler mobjScroll.ValueChanged, Sub() Invalidate()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Template As Template
            Get
                Return mobjTemplate
            End Get
            Set(ByVal value As Template)
                mobjTemplate = value
                RowCount = 0
            End Set
        End Property

        Public ReadOnly Property ColumnHeaders As ColumnHeaderSectionCollection
            Get
                Return mobjTemplate.ColumnHeaders
            End Get
        End Property

        ''' <summary>Each new row holds a copy of the template row's cells, with a style of its own.</summary>
        Public Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
            Set(ByVal value As Integer)
                While Rows.Count > value
                    Rows.RemoveAt(Rows.Count - 1)
                End While
                While Rows.Count < value
                    Dim objRow As New Row
                    For Each objCell As Cell In mobjTemplate.Row.Cells
                        ' Only name, location, size and value are copied, so a row cell starts
                        ' with an empty style and is drawn with its template cell's style through
                        ' Source; the real grid clones each template cell whole, style included.
                        Dim objCopy As Cell = CType(Activator.CreateInstance(objCell.GetType()), Cell)
                        objCopy.Name = objCell.Name
                        objCopy.Location = objCell.Location
                        objCopy.Size = objCell.Size
                        objCopy.Value = objCell.Value
                        objCopy.Source = objCell
                        objRow.Cells.Add(objCopy)
                    Next
                    Rows.Add(objRow)
                End While
                LayoutScroll()
                Invalidate()
            End Set
        End Property

        Default Public ReadOnly Property Item(ByVal rowIndex As Integer, ByVal cellName As String) As Cell
            Get
                Invalidate()
                Return Rows(rowIndex).Cells(cellName)
            End Get
        End Property

        Private ReadOnly Property HeaderHeight As Integer
            Get
                Dim intHeight As Integer = 0
                For Each objSection As ColumnHeaderSection In mobjTemplate.ColumnHeaders
                    intHeight += objSection.Height
                Next
                Return intHeight
            End Get
        End Property

        Private ReadOnly Property RowHeight As Integer
            Get
                Return Math.Max(1, mobjTemplate.Row.Height)
            End Get
        End Property

        Private Sub LayoutScroll()
            If mobjTemplate Is Nothing Then Return
            Dim intVisible As Integer = Math.Max(1, (ClientSize.Height - HeaderHeight) \ RowHeight)
            ' Only a vertical bar exists, which Vertical and Both allow and Horizontal hides;
            ' cells past the right edge are cut off, whereas the real grid can also scroll
            ' sideways.
            mobjScroll.Visible = ScrollBars <> ScrollBars.None AndAlso ScrollBars <> ScrollBars.Horizontal AndAlso Rows.Count > intVisible
            mobjScroll.Maximum = Math.Max(0, Rows.Count - 1)
            mobjScroll.LargeChange = intVisible
            If Not mobjScroll.Visible Then mobjScroll.Value = 0
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            LayoutScroll()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            If mobjScroll.Visible Then
                mobjScroll.Value = Math.Max(0, Math.Min(mobjScroll.Maximum - mobjScroll.LargeChange + 1, mobjScroll.Value - Math.Sign(e.Delta)))
            End If
        End Sub

        Private Function RowTop(ByVal rowIndex As Integer) As Integer
            Return HeaderHeight + (rowIndex - mobjScroll.Value) * RowHeight
        End Function

        Private Shared Function StyleOf(ByVal objCell As Cell) As CellStyle
            Return If(objCell.Source, objCell).Style
        End Function

        Private Sub DrawCell(ByVal g As Graphics, ByVal objCell As Cell, ByVal intTop As Integer, ByVal objBack As Color, ByVal rowIndex As Integer)
            Dim objStyle As CellStyle = StyleOf(objCell)
            Dim objRect As New Rectangle(objCell.Location.X, intTop + objCell.Location.Y, objCell.Size.Width, objCell.Size.Height)
            Using objBrush As New SolidBrush(objBack)
                g.FillRectangle(objBrush, objRect)
            End Using
            If TypeOf objCell Is ButtonCell Then ControlPaint.DrawBorder3D(g, objRect)
            ' Every cell gets the same light grey outline, and the Border settings of cells,
            ' sections and styles are not drawn, unlike the real grid, which draws the lines they
            ' describe.
            g.DrawRectangle(Pens.LightGray, objRect)
            Dim enmFlags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
            Select Case objStyle.TextAlign
                Case MultiRowContentAlignment.MiddleCenter
                    enmFlags = enmFlags Or TextFormatFlags.HorizontalCenter
                Case MultiRowContentAlignment.MiddleRight
                    enmFlags = enmFlags Or TextFormatFlags.Right
            End Select
            If TypeOf objCell Is ButtonCell Then enmFlags = enmFlags Or TextFormatFlags.HorizontalCenter
            Dim objFore As Color = If(objStyle.ForeColor.IsEmpty, ForeColor, objStyle.ForeColor)
            ' Text is one line, clipped with an ellipsis; Multiline, WordWrap, TextAngle,
            ' TextIndent and TextEffect are ignored here, while the real grid honours these style
            ' settings.
            TextRenderer.DrawText(g, objCell.Text(rowIndex), If(objStyle.Font, Font), objRect, objFore, enmFlags)
        End Sub

        ''' <summary>A row cell's own back colour wins; else odd rows take the alternating colour; else the template's.</summary>
        Private Function BackOf(ByVal objCell As Cell, ByVal rowIndex As Integer) As Color
            If Not objCell.Style.BackColor.IsEmpty Then Return objCell.Style.BackColor
            Dim objAlt As CellStyle = AlternatingRowsDefaultCellStyle
            ' Only the first gradient colour or the back colour is used, as a flat fill, and the
            ' alternating style's other settings are ignored; the real grid draws the gradient
            ' that GradientStyle and GradientDirection describe and applies the whole style to
            ' alternating rows.
            If rowIndex Mod 2 = 1 AndAlso objAlt IsNot Nothing Then
                If objAlt.GradientColors IsNot Nothing AndAlso objAlt.GradientColors.Length > 0 Then Return objAlt.GradientColors(0)
                If Not objAlt.BackColor.IsEmpty Then Return objAlt.BackColor
            End If
            Dim objStyle As CellStyle = StyleOf(objCell)
            Return If(objStyle.BackColor.IsEmpty, SystemColors.Window, objStyle.BackColor)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mobjTemplate Is Nothing Then Return
            Dim intTop As Integer = 0
            For Each objSection As ColumnHeaderSection In mobjTemplate.ColumnHeaders
                For Each objCell As Cell In objSection.Cells
                    Dim objBack As Color = objCell.Style.BackColor
                    DrawCell(e.Graphics, objCell, intTop, If(objBack.IsEmpty, SystemColors.Control, objBack), 0)
                Next
                intTop += objSection.Height
            Next
            e.Graphics.SetClip(New Rectangle(0, intTop, ClientSize.Width, ClientSize.Height - intTop))
            For i As Integer = mobjScroll.Value To Rows.Count - 1
                If RowTop(i) > ClientSize.Height Then Exit For
                For Each objCell As Cell In Rows(i).Cells
                    DrawCell(e.Graphics, objCell, RowTop(i), BackOf(objCell, i), i)
                Next
            Next
        End Sub

        ''' <summary>
        ''' Clicks only raise CellContentClick for button cells; nothing is selected and no cell can
        ''' be edited or reached by keyboard, whereas the real grid selects cells on click and lets
        ''' text cells be edited.
        ''' </summary>
        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If mobjTemplate Is Nothing OrElse e.Y < HeaderHeight Then Return
            Dim intRow As Integer = mobjScroll.Value + (e.Y - HeaderHeight) \ RowHeight
            If intRow >= Rows.Count Then Return
            For Each objCell As Cell In Rows(intRow).Cells
                If TypeOf objCell Is ButtonCell AndAlso New Rectangle(objCell.Location.X, RowTop(intRow) + objCell.Location.Y, objCell.Size.Width, objCell.Size.Height).Contains(e.Location) Then
                    RaiseEvent CellContentClick(Me, New CellEventArgs(intRow, objCell.Name))
                End If
            Next
        End Sub
    End Class
End Namespace
