Imports GrapeCity.Win.MultiRow

''' <summary>
''' Windows Forms windows and modal dialogs run on this single-threaded apartment; the database is
''' built once for the whole fixture, so any test that changes it must put it back.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SlipTests
    ''' <summary>
    ''' Kept in a field so TearDown can close the form even when an assertion fails midway.
    ''' </summary>
    Private mfrm As mFrmSK_DENP_DISP

    <OneTimeSetUp>
    Public Sub MakeSample()
        MakeDatabase()
    End Sub

    <SetUp>
    Public Sub Reset()
        ' Each test starts from the shipped settings with cost setting 1 and all MAIN 999 values
        ' at 0, undoing changes made by earlier tests.
        WriteSettings()
        Exec("UPDATE SNAME SET VALUE1 = 0 WHERE MAIN = 999")
    End Sub

    <TearDown>
    Public Sub CloseForm()
        ' Some tests leave the form already closed and disposed, so only a live form is closed.
        If mfrm IsNot Nothing AndAlso Not mfrm.IsDisposed Then mfrm.Close()
        mfrm = Nothing
    End Sub

    ''' <summary>
    ''' Compares with Color.Equals, which checks the colour's name as well as its ARGB value, so
    ''' only a style set from Color.Orange itself counts.
    ''' </summary>
    Private Function Orange(ByVal intRow As Integer, ByVal intCell As Integer) As Boolean
        Return mfrm.mrsDENP.Rows(intRow).Cells(intCell).Style.BackColor = Color.Orange
    End Function

    <Test>
    Public Sub PurchaseDetailDialog_ListsLines_ColoursDeleted_ClosesOnF1()
        ' The dialog is filled straight through its data table without the database; the grid
        ' shows SIZENM and COLONM in SIZE and COLO, and KOSU 1234 as "1,234".
        Dim frm As New mFrmSK_仕入明細
        frm.mdtbData.Columns.Add("JAN")
        frm.mdtbData.Columns.Add("SIZENM")
        frm.mdtbData.Columns.Add("COLONM")
        frm.mdtbData.Columns.Add("KOSU", GetType(Integer))
        frm.mdtbData.Columns.Add("DELDATE", GetType(Integer))
        frm.mdtbData.Rows.Add("4900000000011", "Ｍ", "赤", 1234, 0)
        ' DELDATE 99999999 on this row, against 0 on the first, is what the expected string ties
        ' to orange cells.
        frm.mdtbData.Rows.Add("4900000000028", "Ｌ", "青", 1, 99999999)
        Dim strSeen As String = CloseModal(Sub() frm.ShowDialog(),
            Function(f)
                Dim grid As GcMultiRow = frm.mrs仕入明細
                Dim str As String = grid.RowCount & ";" & RowText(grid, 0, "JAN", "SIZE", "COLO", "SKOSU") & ";" & RowText(grid, 1, "JAN", "SKOSU")
                ' Appends row 0's then row 1's colour check for cells 0 to 4, giving "FalseTrue"
                ' five times.
                For j As Integer = 0 To 4
                    str &= ";" & (grid.Rows(0).Cells(j).Style.BackColor = Color.Orange) & (grid.Rows(1).Cells(j).Style.BackColor = Color.Orange)
                Next
                ' F1 is pressed while the dialog is still modal, so Visible read next is already
                ' False; CloseModal's own Close follows.
                PressKey(frm, Keys.F1)
                Return str & ";" & frm.Visible
            End Function)
        Assert.AreEqual("2;4900000000011|Ｍ|赤|1,234;4900000000028|1;FalseTrue;FalseTrue;FalseTrue;FalseTrue;FalseTrue;False", strSeen)
    End Sub

    <Test>
    Public Sub Slip33_OrderLines()
        mfrm = ShowSlip("gintInDenpNo=33", "gintInKubn=1", "gintInSdate=20240401", "gintInDenp=3001")
        Assert.AreEqual(4, mfrm.mrsDENP.RowCount)
        Assert.AreEqual("4900000000011|商品Ａ|サイズＭ|レッド|10|1,200", RowText(mfrm.mrsDENP, 0, "U1", "D1", "U4", "D4", "U5", "D6"))
        Assert.AreEqual("発注（単品）|本店|仕入先Ａ", mfrm.txtKUBN.Text & "|" & mfrm.lblTenpo_Nm.Text & "|" & mfrm.lblCond1_Nm.Text)
        Assert.IsTrue(Orange(2, 14))
        Assert.IsFalse(Orange(0, 0))
        mfrm.Close()
        ' The same slip number and date with kind 2 shows a single return line, so the kind picks
        ' which lines are listed.
        mfrm = ShowSlip("gintInDenpNo=33", "gintInKubn=2", "gintInSdate=20240401", "gintInDenp=3001")
        Assert.AreEqual("1|返品（単品）", mfrm.mrsDENP.RowCount & "|" & mfrm.txtKUBN.Text)
    End Sub

    <Test>
    Public Sub Slip330_OrderLinesGroupedByMgyo()
        mfrm = ShowSlip("gintInDenpNo=330", "gintInKubn=1", "gintInSdate=20240401", "gintInDenp=3001")
        Assert.AreEqual(2, mfrm.mrsDENP.RowCount)
        Assert.AreEqual("HB-001|10:婦人服|品番ジャケット|17|8|2024/04/10", RowText(mfrm.mrsDENP, 0, "U1", "U2", "D1", "U7", "D8", "U3"))
        ' An item that HINBAN lacks leaves its name empty.
        Assert.AreEqual("HB-002|20:紳士服|", RowText(mfrm.mrsDENP, 1, "U1", "U2", "D1"))
        Assert.AreEqual(Color.Moccasin, mfrm.mrsDENP.Rows(0).Cells(15).Style.BackColor)
        Assert.IsTrue(Orange(1, 15))
    End Sub

    <Test>
    Public Sub Slip34_SalesLinesAndHeader()
        mfrm = ShowSlip("gintInDenpNo=34", "gintInKubn=1", "gintInSdate=20240402", "gintInDenp=4001")
        Assert.AreEqual("売上|500|顧客Ａ|本店|佐藤", mfrm.txtKUBN.Text & "|" & mfrm.txtCond1.Text & "|" & mfrm.lblCond1_Nm.Text & "|" & mfrm.lblTenpo_Nm.Text & "|" & mfrm.lblTanto_Nm.Text)
        Assert.AreEqual("4900000000011|2|2,900|5,800|200", RowText(mfrm.mrsDENP, 0, "U1", "U5", "U6", "U7", "D7"))
        Assert.IsTrue(Orange(1, 13))
        ' The panel's key arrays are indexed by key number, so index 11 is F11, which the F11 test
        ' also uses on this slip.
        Assert.IsTrue(mfrm.CntFP.mcntFPintF_FUNC(11))
    End Sub

    <Test>
    Public Sub Slip36_DefaultPurchase_HeaderTotalsAndStatusMessage()
        mfrm = ShowSlip()
        Assert.AreEqual("仕入伝票表示|仕入返品|仕入先Ａ| 委　託 |3|3,600|8,700", mfrm.lblTITLE.Text & "|" & mfrm.txtKUBN.Text & "|" & mfrm.lblCond1_Nm.Text & "|" & mfrm.txtCond2.Text & "|" & mfrm.txtCond5.Text & "|" & mfrm.txtCond6.Text & "|" & mfrm.txtCond7.Text)
        Assert.AreEqual(2, mfrm.mrsDENP.RowCount)
        Assert.IsTrue(Orange(1, 0))
        ' The status message carries the row count, here 2, matching RowCount above.
        Assert.AreEqual("表示件数 2件を表示しました", mfrm.CntFP.mcntFPstrMsg)
    End Sub

    <Test>
    Public Sub Slip360_Kind1_GroupedPerUnitCosts()
        mfrm = ShowSlip("gintInDenpNo=360", "gintInKubn=1", "gintInSdate=20240403", "gintInSEQ=2001")
        Assert.AreEqual(1, mfrm.mrsDENP.RowCount)
        ' The two lines the purchase detail dialog shows for this slip, 6 pieces in all, come out
        ' here as one grouped row.
        Assert.AreEqual("HB-001|6|1,100|100|7,200|2024/04/01|3001", RowText(mfrm.mrsDENP, 0, "U1", "U7", "D4", "D5", "D6", "U8", "D8"))
        Assert.AreEqual(Color.Moccasin, mfrm.mrsDENP.Rows(0).Cells(0).Style.BackColor)
    End Sub

    <Test>
    Public Sub Slip360_Kind3_QuantityFromCostTotal()
        mfrm = ShowSlip("gintInDenpNo=360", "gintInKubn=3", "gintInSdate=20240403", "gintInSEQ=2002")
        Assert.AreEqual("仕入値引", mfrm.txtKUBN.Text)
        ' A line without unit cost shows its own quantity.
        Assert.AreEqual("5|2|1", RowText(mfrm.mrsDENP, 0, "U5") & "|" & RowText(mfrm.mrsDENP, 1, "U5") & "|" & RowText(mfrm.mrsDENP, 2, "U5"))
    End Sub

    <Test>
    Public Sub Slip38_Kinds1And2_Kind2ShowsStoresSwapped()
        mfrm = ShowSlip("gintInDenpNo=38", "gintInKubn=1", "gintInSdate=20240405", "gintInSEQ=3801")
        ' For kind 1 the slip's own store is 101 and the other is 102; kind 2 below shows them the
        ' other way round.
        Assert.AreEqual("移動出庫(店間)|101|102|駅前店", mfrm.txtKUBN.Text & "|" & mfrm.txtTenpo.Text & "|" & mfrm.txtCond1.Text & "|" & mfrm.lblCond1_Nm.Text)
        Assert.IsTrue(Orange(1, 14))
        mfrm.Close()
        mfrm = ShowSlip("gintInDenpNo=38", "gintInKubn=2", "gintInSdate=20240405", "gintInSEQ=3802")
        Assert.AreEqual("移動入庫(店間)|102|駅前店|101", mfrm.txtKUBN.Text & "|" & mfrm.txtTenpo.Text & "|" & mfrm.lblTenpo_Nm.Text & "|" & mfrm.txtCond1.Text)
    End Sub

    <Test>
    Public Sub Slip38_Kind3_NegatedWithDestinationDepartment()
        mfrm = ShowSlip("gintInDenpNo=38", "gintInKubn=3", "gintInSdate=20240405", "gintInSEQ=3803")
        ' U3 and D3 show the two departments of the move, and D5 and D7 hold 2 and 5,800 for this
        ' kind.
        Assert.AreEqual("婦人服|紳士服|2|5,800|1,200|2,400", RowText(mfrm.mrsDENP, 0, "U3", "D3", "D5", "D7", "U6", "U7"))
    End Sub

    <Test>
    Public Sub Slip38_Kind11_TransferKindAndName()
        mfrm = ShowSlip("gintInDenpNo=38", "gintInKubn=11", "gintInSdate=20240405", "gintInSEQ=3811")
        Assert.AreEqual("振替(マイナス)|1|ロス", mfrm.txtKUBN.Text & "|" & mfrm.txtCond1.Text & "|" & mfrm.lblCond1_Nm.Text)
        Assert.AreEqual("2|5,800", RowText(mfrm.mrsDENP, 1, "D5", "D7"))
    End Sub

    <Test>
    Public Sub Slip39_Stocktaking_ErrorRowColouredAndNamed()
        mfrm = ShowSlip("gintInDenpNo=39", "gintInKubn=1", "gintInSdate=20240406", "gintInSEQ=3901")
        ' The header fields carry the stocktaking values in txtCond3, txtCond1 and txtCond2.
        Assert.AreEqual("ＨＴ|12|5", mfrm.txtCond3.Text & "|" & mfrm.txtCond1.Text & "|" & mfrm.txtCond2.Text)
        ' Size code 0 shows blank, though SNAME names it.
        Assert.AreEqual("|商品ナシ| ", RowText(mfrm.mrsDENP, 0, "D3") & "|" & RowText(mfrm.mrsDENP, 1, "D3", "U4"))
        Assert.IsTrue(Orange(1, 14))
        Assert.IsFalse(Orange(0, 14))
    End Sub

    <Test>
    Public Sub Slip40And41_ReceiptAndPaymentOnTheirTemplate()
        ' Slips 40 and 41 take no kind key and switch the grid to the receipt and payment
        ' template, whose header cell 9 reads 入金金額.
        mfrm = ShowSlip("gintInDenpNo=40", "gintInSdate=20240407", "gintInDenp=4002")
        Assert.IsInstanceOf(Of Template_FrmSK_DENP_DISP入払)(mfrm.mrsDENP.Template)
        Assert.AreEqual("売掛入金|顧客Ａ", mfrm.txtKUBN.Text & "|" & mfrm.lblCond1_Nm.Text)
        Assert.AreEqual("1|普通入金|入金メモ|30,000", RowText(mfrm.mrsDENP, 0, "KAMOKU", "KAMOKUNM", "BIKOU", "KEI3"))
        Assert.AreEqual("入金金額", CStr(mfrm.mrsDENP.ColumnHeaders(0).Cells(9).Value))
        Assert.IsTrue(Orange(1, 8))
        mfrm.Close()
        mfrm = ShowSlip("gintInDenpNo=41", "gintInSdate=20240408", "gintInSEQ=4101")
        Assert.AreEqual("買掛支払", mfrm.txtKUBN.Text)
        ' In this sample row KEI1 plus KEI2 equals KEI3: 9,560 + 440 = 10,000.
        Assert.AreEqual("1|仕入先Ａ|31|振込|四月分|9,560|440|10,000", RowText(mfrm.mrsDENP, 0, "SIIRE", "SIIRENM", "KAMOKU", "KAMOKUNM", "BIKOU", "KEI1", "KEI2", "KEI3"))
    End Sub
End Class
