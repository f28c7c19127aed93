' Defines a MultiRow grid template that builds its layout when constructed.
<System.ComponentModel.ToolboxItem(True)> _
Public Partial Class Template_FrmSK_DENP_DISP発注明細
    Inherits GrapeCity.Win.MultiRow.Template

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
