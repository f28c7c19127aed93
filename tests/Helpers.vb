Imports Mono.Data.Sqlite

''' <summary>
''' The sample database, the settings file beside the running exe, and ways to drive the form as a
''' person would: show it with key fields, press keys, click grid cells and close modal windows.
''' </summary>
Public Module Helpers
    Public ReadOnly Shift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")
    Public ReadOnly DbPath As String = Path.Combine(Path.GetTempPath(), "denp_tests.db")
    Public ReadOnly IniPath As String = Application.StartupPath & "\INI\初期設定.XML"
    Public ReadOnly CaptionPath As String = Application.StartupPath & "\INI\SK_DENP_DISP_伝票表示.XML"
    Public ReadOnly LogPath As String = Application.StartupPath & "\LOG\ERR.LOG"
    Private ReadOnly Here As String = Path.GetDirectoryName(GetType(Helpers).Assembly.Location)

    ''' <summary>A fresh database made from the schema and the sample rows.</summary>
    Public Sub MakeDatabase()
        File.Delete(DbPath)
        Exec(File.ReadAllText(Path.Combine(Here, "schema.sql")) & File.ReadAllText(Path.Combine(Here, "sample.sql")))
    End Sub

    Public Sub Exec(ByVal strSQL As String)
        Using cnn As New SqliteConnection("Data Source=" & DbPath)
            cnn.Open()
            Using cmd As New SqliteCommand(strSQL, cnn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The shipped settings file on the sample database, with the cost display setting given.</summary>
    Public Sub WriteSettings(Optional ByVal strCost As String = "1")
        Dim strXml As String = File.ReadAllText(Path.Combine(Here, "初期設定.XML"), Shift_JIS)
        strXml = strXml.Replace("Data Source=denp.db", "Data Source=" & DbPath).Replace("<Xml下代表示>1<", "<Xml下代表示>" & strCost & "<")
        Directory.CreateDirectory(Path.GetDirectoryName(IniPath))
        File.WriteAllText(IniPath, strXml, Shift_JIS)
    End Sub

    ''' <summary>The text of the message box that the last ShowSlip closed, else Nothing.</summary>
    Public LastMessage As String

    ''' <summary>Creates the form, sets its key fields as the start does (NAME=value), shows it.</summary>
    Public Function ShowSlip(ByVal ParamArray args() As String) As mFrmSK_DENP_DISP
        Dim frm As New mFrmSK_DENP_DISP
        For Each strArg As String In args
            CallByName(frm, Split(strArg, "=")(0), CallType.Let, Split(strArg, "=")(1))
        Next
        LastMessage = CloseModal(Sub() frm.Show())
        Pump()
        Return frm
    End Function

    Public Sub Pump()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>A key pressed on the form, through its own KeyDown handling.</summary>
    Public Sub PressKey(ByVal frm As Form, ByVal enmKey As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {New KeyEventArgs(enmKey)})
        Pump()
    End Sub

    ''' <summary>A mouse click in the middle of a row's cell of the grid.</summary>
    Public Sub ClickCell(ByVal grid As GrapeCity.Win.MultiRow.GcMultiRow, ByVal intRow As Integer, ByVal strCell As String)
        Dim objCell As GrapeCity.Win.MultiRow.Cell = grid(intRow, strCell)
        Dim intTop As Integer = grid.ColumnHeaders(0).Height + intRow * grid.Template.Row.Height
        Dim objArgs As New MouseEventArgs(MouseButtons.Left, 1, objCell.Location.X + objCell.Size.Width \ 2, intTop + objCell.Location.Y + objCell.Size.Height \ 2, 0)
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {objArgs})
        Pump()
    End Sub

    ''' <summary>Runs action; a timer reads the first modal window it opens (as text), then closes it.</summary>
    Public Function CloseModal(ByVal action As Action, Optional ByVal read As Func(Of Form, String) = Nothing) As String
        Dim strRead As String = Nothing
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms
                                     If frm.Modal Then
                                         tmr.Stop()
                                         strRead = If(read Is Nothing, MessageText(frm), read(frm))
                                         frm.Close()
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        action()
        tmr.Stop()
        Return strRead
    End Function

    ''' <summary>The texts a message box holds (its caption and message fields).</summary>
    Private Function MessageText(ByVal frm As Form) As String
        Dim sb As New StringBuilder(frm.Text)
        For Each objField As FieldInfo In frm.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            If objField.FieldType Is GetType(String) Then sb.Append("|").Append(objField.GetValue(frm))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>The values of a grid row's named cells, joined by "|".</summary>
    Public Function RowText(ByVal grid As GrapeCity.Win.MultiRow.GcMultiRow, ByVal intRow As Integer, ByVal ParamArray names() As String) As String
        Dim lst As New List(Of String)
        For Each strName As String In names
            lst.Add(CStr(grid(intRow, strName).Value))
        Next
        Return String.Join("|", lst)
    End Function
End Module
