' Declares, inside the form, a value-type structure that holds one XML file's data, with every
' field stored as a String; it contains no logic and imposes no format on the values.
Partial Public Class mFrmSK_DENP_DISP
    Inherits System.Windows.Forms.Form

#Region "XMLファイルデータの構造体"
    '--------------------------------------------------------------------------
    'XMLファイルデータの構造体
    '--------------------------------------------------------------------------
    Structure XmlData
        ''' <summary>
        ''' Dim fields in a Structure are Public, and each String field is Nothing until assigned,
        ''' so code reading a fresh XmlData must handle Nothing.
        ''' </summary>
        Dim Xmlタイトル As String
        Dim Xml伝票区分 As String
        Dim Xml店舗 As String
        Dim Xmlその他 As String
        Dim Xml担当者 As String
        Dim Xml備考 As String
        Dim Xmlその他2 As String
        Dim Xmlその他3 As String
        Dim Xmlその他4 As String
        Dim Xml備考2 As String
        ''' <summary>
        ''' Both dates are kept as plain text, so no date format or range is checked when they are
        ''' stored.
        ''' </summary>
        Dim Xml処理日付 As String
        Dim Xml伝票日付 As String
        Dim Xml伝票番号 As String
        Dim Xmlその他5 As String
        Dim Xmlその他6 As String
        Dim Xmlその他7 As String
        Dim XmlEL_33 As String
        Dim XmlEL_34 As String
        Dim XmlEL_36 As String
        Dim XmlEL_38_01 As String
        Dim XmlEL_38_03 As String
        Dim XmlEL_38_11 As String
        Dim XmlEL_38_12 As String
        Dim XmlEL_39 As String
        Dim XmlEL_40 As String
        Dim XmlEL_41 As String
        Dim XmlEL_36_01 As String
        Dim XmlEL_TENDER As String
    End Structure
#End Region

End Class
