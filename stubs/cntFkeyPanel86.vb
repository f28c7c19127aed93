' Stand-in for the function-key panel control cntFkeyPanel86 of the outside common library, which
' cannot be had here. It shows keys F1 to F12 as buttons from the public arrays, a message line and a
' progress bar, and raises cntFkey_Down for an enabled key that is pressed or clicked.
Namespace cntFkeyPanel86

    Public Class cntFkeyPanel86
        Inherits UserControl

        Private Const C_KEYS As Integer = 12
        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrL_NAME(24) As String
        Public mcntFPstrB_NAME(24) As String
        Public mcntFPcolBColor(24) As Color
        Public mcntFPcolFColor(24) As Color
        Public mcntFPstrMsg As String = ""
        ''' <summary>0: the progress maximum (0 hides the bar), 1: the progress value.</summary>
        Public mcntFPintPbar(1) As Integer
        Public Event cntFkey_Down(ByVal e As Int32)

        Private ReadOnly mbtnKey(C_KEYS) As Button
        Private ReadOnly mlblMsg As New Label With {.Dock = DockStyle.Top, .Height = 24, .BorderStyle = BorderStyle.Fixed3D}
        Private ReadOnly mpgbBar As New ProgressBar With {.Dock = DockStyle.Bottom, .Height = 14, .Visible = False}

        Public Sub New()
            Controls.Add(mlblMsg)
            Controls.Add(mpgbBar)
            For i As Integer = 1 To C_KEYS
                Dim intKey As Integer = i
                mbtnKey(i) = New Button With {.Width = 64, .Height = 44, .Top = 28, .Left = 2 + (i - 1) * 65}
                AddHandler mbtnKey(i).Click, Sub() cntFkey_Down_Chk(intKey)
                Controls.Add(mbtnKey(i))
            Next
            mcntFP_Init()
        End Sub

        ''' <summary>Clears every key: all disabled, no labels, default colours.</summary>
        Public Sub mcntFP_Init()
            For i As Integer = 0 To 24
                mcntFPintF_FUNC(i) = False
                mcntFPstrL_NAME(i) = ""
                mcntFPstrB_NAME(i) = ""
                mcntFPcolBColor(i) = SystemColors.Control
                mcntFPcolFColor(i) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
            mcntFPintPbar(0) = 0
            mcntFPintPbar(1) = 0
            cntsubFP_Disp(1)
        End Sub

        ''' <summary>1: redraws the keys from the arrays; 5: shows mcntFPstrMsg; 6: redraws the progress bar.</summary>
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Select Case intMode
                Case 1
                    For i As Integer = 1 To C_KEYS
                        mbtnKey(i).Text = mcntFPstrL_NAME(i) & vbCrLf & mcntFPstrB_NAME(i)
                        mbtnKey(i).Enabled = mcntFPintF_FUNC(i)
                        mbtnKey(i).BackColor = mcntFPcolBColor(i)
                        mbtnKey(i).ForeColor = mcntFPcolFColor(i)
                    Next
                Case common.COM_FkeyPnal_No.Pnal_BaseDataDispOnly
                    mlblMsg.Text = mcntFPstrMsg
                Case common.COM_FkeyPnal_No.Pnal_BaseProgress
                    mpgbBar.Visible = mcntFPintPbar(0) > 0
                    If mpgbBar.Visible Then
                        mpgbBar.Maximum = mcntFPintPbar(0)
                        mpgbBar.Value = Math.Max(0, Math.Min(mcntFPintPbar(0), mcntFPintPbar(1)))
                    End If
            End Select
            Update()
        End Sub

        Public Sub cntsubFP_Focus(ByVal intKey As Integer)
            If intKey >= 1 AndAlso intKey <= C_KEYS Then mbtnKey(intKey).Focus()
        End Sub

        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            If intKey >= 0 AndAlso intKey <= 24 AndAlso mcntFPintF_FUNC(intKey) Then
                RaiseEvent cntFkey_Down(intKey)
            End If
        End Sub
    End Class
End Namespace

Namespace common
    ''' <summary>The panel's redraw modes that callers pass to cntsubFP_Disp.</summary>
    Public Enum COM_FkeyPnal_No
        Pnal_BaseDataDispOnly = 5
        Pnal_BaseProgress = 6
    End Enum
End Namespace
