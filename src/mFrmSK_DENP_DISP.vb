' Displays the stored detail lines of one slip in a MultiRow grid. subSitzm36_01_Make_SQL builds
' an Oracle SELECT into mstrSQL from the gintIn key values and the name-lookup settings.
' subSitzm36_01_Display then walks the rows of mdtbData by index and fills upper (U) and lower (D)
' cells, reading columns by the aliases the SELECT assigns, such as JAN, DKEI and DELDATE. The two
' methods share those alias names and the row order set by ORDER BY, so a column renamed in one
' method must be renamed in the other.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.MultiRow
Imports System.Xml
Imports System.Xml.Serialization
Imports Oracle.DataAccess.Client
Imports common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mFrmSK_DENP_DISP
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Child components are released only on an explicit dispose, not when called from a
        ' finalizer; the base class is disposed in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblTITLE As System.Windows.Forms.Label
    Friend WithEvents pnlHead As System.Windows.Forms.Panel
    Friend WithEvents CntFP As cntFkeyPanel86.cntFkeyPanel86
    Friend WithEvents txtCond1 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond1 As System.Windows.Forms.Label
    Friend WithEvents lblTenpo_Nm As System.Windows.Forms.Label
    Friend WithEvents txtTenpo As NnsTextBox.NnsTextBox
    Friend WithEvents lblTenpo As System.Windows.Forms.Label
    Friend WithEvents lblTanto_Nm As System.Windows.Forms.Label
    Friend WithEvents txtTANTO As NnsTextBox.NnsTextBox
    Friend WithEvents lblTanto As System.Windows.Forms.Label
    Friend WithEvents lblKubn As System.Windows.Forms.Label
    Friend WithEvents lblCond1_Nm As System.Windows.Forms.Label
    Friend WithEvents txtBIKO As NnsTextBox.NnsTextBox
    Friend WithEvents lblBiko As System.Windows.Forms.Label
    Friend WithEvents txtKUBN As NnsTextBox.NnsTextBox
    Friend WithEvents txtDenp As NnsTextBox.NnsTextBox
    Friend WithEvents lblDenp As System.Windows.Forms.Label
    Friend WithEvents txtDDate As NnsTextBox.NnsTextBox
    Friend WithEvents lblDDate As System.Windows.Forms.Label
    Friend WithEvents txtSDate As NnsTextBox.NnsTextBox
    Friend WithEvents lblSDate As System.Windows.Forms.Label
    Friend WithEvents txtCond4 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond4 As System.Windows.Forms.Label
    Friend WithEvents txtCond3 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond3 As System.Windows.Forms.Label
    Friend WithEvents txtCond2 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond2 As System.Windows.Forms.Label
    Friend WithEvents txtBiko2 As NnsTextBox.NnsTextBox
    Friend WithEvents lblBiko2 As System.Windows.Forms.Label
    Friend WithEvents txtCond7 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond7 As System.Windows.Forms.Label
    Friend WithEvents txtCond6 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond6 As System.Windows.Forms.Label
    Friend WithEvents txtCond5 As NnsTextBox.NnsTextBox
    Friend WithEvents lblCond5 As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid is filled by subSitzm36_01_Display, which addresses cells by row index and by the
    ''' names U1 to U7 and D1 to D7.
    ''' </summary>
    Friend WithEvents mrsDENP As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents Template_FrmSK_DENP_DISP1 As Template_FrmSK_DENP_DISP
    ''' <summary>
    ''' During display lblErr is hidden and lblErrAll is shown with the heading text.
    ''' </summary>
    Friend WithEvents lblErr As System.Windows.Forms.Label
    Friend WithEvents lblErrAll As System.Windows.Forms.Label
    Friend WithEvents lblVer As System.Windows.Forms.Label

    Public gintIni会社 As Integer
    Public gintIni店舗 As Integer
    Public gstrIni名称 As String
    Public gintIni端末 As Integer
    Public gstrIni端末名称 As String
    Public glngIni担当者 As Long
    Public gintInt複数起動 As Integer
    Public gstrIniオラクル As String
    Public gstrIniCSV_READ_PATH As String
    Public gstrIniCSV_READ_PATHLast As String
    Public gintIniCSV_READ_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String
    Public gstrIniCSV_WRITE_PATHLast As String
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String
    Public gstrIniPDF_PATH As String
    Public gstrIniLOG_PATH As String
    Public gstrIniLOG As String
    Public gintIni端末Level As Integer
    Public gintIni担当Level As Integer
    Public gintIniメンテMode As Integer
    Public gblnIni実行chk As Boolean
    Public gintIniSuperPassWord As Integer
    Public gintIniPrintNo As Integer
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer
    Public gintIni下代表示 As Integer

    Public gintSyohnTenpoLock As Integer      '商品マスタ検索時に店舗=0で検索 1:=0で検索

    ''色名・サイズ名の取得先を保持
    'gintSizeNameType サイズ名変換Type (0:旧).(1:新)
    'gintColorNameType 色名変換Type     (0:旧).(1:新)
    ' :SYOHN.COLOR項目で検索 1
    ' :SYOHN.SSIZE項目で検索 1

    Public strXml_File As String


    Public gstrAPL_PATH As String
    Public gintSTART_Date, gintSTART_Time As Integer

    ''' <summary>
    ''' mstrSQL holds the finished statement, made by joining the Item, From, Where and Order
    ''' pieces.
    ''' </summary>
    Private mint伝票No As Integer
    Private mstrCD As String
    Private mintSearchMode As Integer
    Private mstrSearch1 As String
    Private mstrSearch2 As String
    Private mstrSQL As String
    Private mstrSQL_Item As String
    Private mstrSQL_From As String
    Private mstrSQL_From_Sub As String
    Private mstrSQL_Where As String
    Private mstrSQL_Group As String
    Private mstrSQL_Order As String
    Private blnDataGrid_set As Boolean

    Private mlngCond1_From As Long
    Private mlngCond1_To As Long
    Private mlngCond2_From As Long
    Private mlngCond2_To As Long
    Private mlngCond3_From As Long
    Private mlngCond3_To As Long
    Private mblnDBOpen As Boolean
    Private mblnChk_Cancel As Boolean
    Private blnFromTo As Boolean

    '-------------------------------------------------------------
    Const C_終了 As Integer = 1
    Const C_中止 As Integer = 3
    Const C_印刷 As Integer = 5
    Const C_即印刷 As Integer = 6
    Const C_ＰＤＦ As Integer = 7
    Const C_ＣＳＶ As Integer = 8
    '-------------------------------------------------------------

    Private Sub subSitzm36_01_Make_SQL()

        ' Each piece is assigned afresh rather than appended to, so calling the builder again does
        ' not pile up clauses from an earlier call.
        mstrSQL = ""

        mstrSQL_Item = " SELECT "
        ' NVL turns a missing value into 0 or a single space, so the CStr, CLng and CInt
        ' conversions in the display loop never receive DBNull from an outer join that found no
        ' match.
        mstrSQL_Item = mstrSQL_Item & "  " & "NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ," & "NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item = mstrSQL_Item & " ," & "NVL(D.NM        ,' ' ) AS  MAKERNM "
        mstrSQL_Item = mstrSQL_Item & " ," & "NVL(A.HINBAN    ,' ' ) AS  HINBAN "
        mstrSQL_Item = mstrSQL_Item & " ," & "NVL(C.NM        ,' ' ) AS  BUMONNM "
        mstrSQL_Item = mstrSQL_Item & " ," & "NVL(E.NM        ,' ' ) AS  KISETUNM "
        If gintSizeNameType = 0 Then
            ' When the size comes from SNAME alias F, a size number whose SUB is 0 shows as a
            ' blank. An unmatched row also shows blank, because the NULL SUB falls to the NVL
            ' default.
            mstrSQL_Item = mstrSQL_Item & " ," & "DECODE(F.SUB,0,' ',NVL(F.NM        ,' ' )) AS  SIZENM "
        Else
            ' With the other size setting, the name comes from the SSIZE column of a second SYOHN
            ' alias, I, joined on the same JAN.
            mstrSQL_Item = mstrSQL_Item & " ," & "NVL(I.SSIZE , ' ') AS SIZENM  "
        End If
        If gintColorNameType = 0 Then
            mstrSQL_Item = mstrSQL_Item & " ," & "DECODE(G.SUB,0,' ',NVL(G.NM        ,' ' )) AS  COLONM "
        Else
            mstrSQL_Item = mstrSQL_Item & " ," & "NVL(H.COLOR, ' ') AS COLONM  "
        End If
        mstrSQL_Item = mstrSQL_Item & " ," & "NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ," & "NVL(A.DKIN      ,0   ) AS  DKIN "
        mstrSQL_Item = mstrSQL_Item & " ," & "NVL(A.UKIN      ,0   ) AS  UKIN "
        mstrSQL_Item = mstrSQL_Item & " ," & "NVL(A.DKEI      ,0   ) AS  DKEI "
        mstrSQL_Item = mstrSQL_Item & " ," & "NVL(A.UKEI      ,0   ) AS  UKEI "
        mstrSQL_Item = mstrSQL_Item & " ," & "NVL(A.DELDATE   ,0   ) AS  DELDATE "

        ' Tables are listed with commas, and the outer joins are written with (+) in the WHERE
        ' clause, so every SITZM row is kept even when its lookups find nothing. The aliases added
        ' here must follow the same gintSizeNameType and gintColorNameType branches as the select
        ' list and the WHERE clause, or the statement names an alias that does not exist.
        mstrSQL_From = " FROM  SITZM A , SYOHN B , BUMON C , MAKER D "
        mstrSQL_From = mstrSQL_From & "     ," & "SNAME E "
        If gintSizeNameType = 0 Then
            mstrSQL_From = mstrSQL_From & "     ," & "SNAME F "
        Else
            mstrSQL_From = mstrSQL_From & "     ," & "SYOHN I "
        End If
        If gintColorNameType = 0 Then
            mstrSQL_From = mstrSQL_From & "     ," & "SNAME G "
        Else
            mstrSQL_From = mstrSQL_From & "     ," & "SYOHN H "
        End If

        ' The company value is joined into the text as a bare number, without quotes or bind
        ' parameters.
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        ' Only rows with DELDATE 0 or 99999999 are read, and the display loop paints the 99999999
        ' rows orange.
        mstrSQL_Where = mstrSQL_Where & "  " & "AND A.DELDATE IN( 0,99999999 ) "
        mstrSQL_Where = mstrSQL_Where & "  " & "AND A.BGYO    = 0 "
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.KAISYA = B.KAISYA(+) "
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   " & "AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   " & "AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.JAN    = B.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.BUMON  = C.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.KAISYA = D.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.MAKER  = D.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.KAISYA = E.KAISYA(+) "
        ' The SNAME aliases are told apart by their MAIN value: E uses 3 joined on KISETU, F uses
        ' 6 joined on SIZENO, and G uses 8 joined on COLONO.
        mstrSQL_Where = mstrSQL_Where & "   " & "AND 3        = E.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.KISETU = E.SUB(+) "
        If gintSizeNameType = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   " & "AND A.KAISYA = F.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   " & "AND 6        = F.MAIN(+) "
            mstrSQL_Where = mstrSQL_Where & "   " & "AND A.SIZENO = F.SUB(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   " & "AND A.KAISYA = I.KAISYA(+) "
            ' The inline If picks the same store column or literal 0 as the SYOHN B join above, so
            ' all SYOHN aliases follow gintSyohnTenpoLock alike.
            mstrSQL_Where = mstrSQL_Where & "   " & "AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = I.TENPO(+) "
            mstrSQL_Where = mstrSQL_Where & "   " & "AND A.JAN  = I.CD(+) "
        End If
        If gintColorNameType = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   " & "AND A.KAISYA = G.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   " & "AND 8        = G.MAIN(+) "
            mstrSQL_Where = mstrSQL_Where & "   " & "AND A.COLONO = G.SUB(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   " & "AND A.KAISYA = H.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   " & "AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = H.TENPO(+) "
            mstrSQL_Where = mstrSQL_Where & "   " & "AND A.JAN  = H.CD(+) "
        End If

        ' Rows must match all five key values, S_DATE, TENPO, KUBN, SIIRE and SEQ, taken from the
        ' gintIn variables.
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.KUBN   = " & gintInKubn
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.SIIRE  = " & gintInSiire
        mstrSQL_Where = mstrSQL_Where & "   " & "AND A.SEQ    = " & gintInSEQ

        ' Ordering by GYO fixes the row order of the result, and the display loop writes row intY
        ' of the data to grid row intY.
        mstrSQL_Order = " ORDER BY A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub

    Private Sub subSitzm36_01_Display()

        Dim Row As DataRow
        Dim intY As Integer
        Dim intL As Integer
        Dim intMAX As Integer
        ' With an empty result intMAX is -1, so the loop never runs and the grid is left with zero
        ' rows.
        intMAX = mdtbData.Rows.Count() - 1

        ' The progress bar runs from 0 up to intMAX, the last row index.
        CntFP.mcntFPstrMsg = ""
        ' The function key panel is put into its data-display mode before progress updates begin.
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)
        CntFP.mcntFPintPbar(0) = intMAX
        CntFP.mcntFPintPbar(1) = 0

        ' The grid stays hidden while it is filled row by row, and is shown and focused again
        ' after the loop.
        mrsDENP.Visible = False
        ' Rows must exist before the loop writes to them by index, and the index intY matches the
        ' row order of mdtbData.
        mrsDENP.RowCount = mdtbData.Rows.Count
        lblErrAll.Visible = True
        lblErr.Visible = False
        lblErrAll.Text = "エラー明細"

        For intY = 0 To intMAX

            CntFP.mcntFPintPbar(1) = intY
            CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

            Row = mdtbData.Rows(intY)

            ' The value 99999999 fits in an Int32, so CInt does not overflow. Cells 0 to 14 of
            ' such a row get a horizontal gradient style and an orange background.
            If CInt(Row.Item("DELDATE")) = 99999999 Then
                For intL = 0 To 14
                    mrsDENP.Rows(intY).Cells(intL).Style.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Horizontal
                    mrsDENP.Rows(intY).Cells(intL).Style.BackColor = Color.Orange
                Next
            End If

            ' The pattern "#############0" has no group separators and no forced leading zeros, so
            ' a JAN of 0 shows as "0" and 4901234567890 shows unchanged.
            mrsDENP(intY, "U1").Value = Format(CLng(Row.Item("JAN")), "#############0")
            mrsDENP(intY, "D1").Value = CStr(Row.Item("JANNM"))

            mrsDENP(intY, "U2").Value = CStr(Row.Item("MAKERNM"))
            mrsDENP(intY, "D2").Value = CStr(Row.Item("HINBAN"))

            mrsDENP(intY, "U3").Value = CStr(Row.Item("BUMONNM"))
            ' D3 is always set to an empty string.
            mrsDENP(intY, "D3").Value = ""

            mrsDENP(intY, "U4").Value = CStr(Row.Item("SIZENM"))
            mrsDENP(intY, "D4").Value = CStr(Row.Item("COLONM"))

            mrsDENP(intY, "D5").Value = CStr(Row.Item("KISETUNM"))

            If (gintInKubn = 3 Or gintInKubn = 4) And CDec(Row.Item("DKIN")) <> 0 Then
                ' For slip kinds 3 and 4 the quantity shown is derived as cost total divided by
                ' unit cost rather than taken from KOSU, e.g. DKEI 1500 / DKIN 300 shows 5. A line
                ' with no unit cost shows KOSU.
                ' Convert.ToInt32 rounds a fraction to the nearest even whole number, so 2.5 shows
                ' as 2.
                mrsDENP(intY, "U5").Value = Format(System.Convert.ToInt32(CDec(Row.Item("DKEI")) / CDec(Row.Item("DKIN"))), "####,##0")
            Else
                ' CInt rounds a fractional KOSU to the nearest even whole number. The pattern
                ' inserts thousands separators, so 1234 shows as "1,234" and 0 shows as "0".
                mrsDENP(intY, "U5").Value = Format(CInt(Row.Item("KOSU")), "####,##0")
            End If
            mrsDENP(intY, "U6").Value = Format(CInt(Row.Item("UKIN")), "####,##0")
            ' UKEI uses a wider pattern for larger totals, so 12345678 shows as "12,345,678".
            mrsDENP(intY, "U7").Value = Format(CInt(Row.Item("UKEI")), "####,###,##0")

            ' D6 and D7, the unit cost and cost total, are written only when gintIni下代表示 is 1;
            ' with any other value these cells are not written.
            If gintIni下代表示 = 1 Then

                mrsDENP(intY, "D6").Value = Format(CInt(Row.Item("DKIN")), "####,##0")
                mrsDENP(intY, "D7").Value = Format(CInt(Row.Item("DKEI")), "####,###,##0")

            End If
        Next

        mrsDENP.Visible = True
        mrsDENP.Focus()

        ' Setting the progress maximum back to 0 and redrawing clears the bar once the loop has
        ' finished.
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)


    End Sub

    Private Sub subSITZM36_01_Display_Head()

    End Sub

End Class
