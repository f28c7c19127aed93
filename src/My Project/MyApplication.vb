Namespace My
    ''' <summary>
    ''' The start: creates the slip display form and sets each command-line argument NAME=value on the
    ''' form's public field of that name, as a calling screen sets them.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Dim frm As New Global.FrmSK_DENP_DISP.mFrmSK_DENP_DISP
            For Each strArg As String In Me.CommandLineArgs
                CallByName(frm, Split(strArg, "=")(0), CallType.Let, Split(strArg, "=")(1))
            Next
            Me.MainForm = frm
        End Sub
    End Class
End Namespace
