Imports Oracle.DataAccess.Client
Imports GrapeCity.Win.MultiRow

' What starts from the shown form: row buttons and dialogs, keys, captions, options,
' closing, error paths and a calling screen.
Partial Public Class SlipTests

    ''' <summary>
    ''' Joins each control's Text with "|" in the order given, so one expected string checks both
    ''' the values and their order; a control with empty text leaves nothing between two separators.
    ''' </summary>
    Private Shared Function Labels(ByVal ParamArray lbls() As Control) As String
        Dim lst As New List(Of String)
        For Each lbl As Control In lbls
            lst.Add(lbl.Text)
        Next
        Return String.Join("|", lst)
    End Function

    <Test>
    Public Sub Slip330_RowButtons_OpenItemInformationAndOrderDetail()
        mfrm = ShowSlip("gintInDenpNo=330", "gintInKubn=1", "gintInSdate=20240401", "gintInDenp=3001")
        ' The reader passed to CloseModal runs on the timer tick while the dialog opened by
        ' clicking D2 is still modal, so it can cast the window to the item information form and
        ' read its labels before it is closed.
        Dim strInfo As String = CloseModal(Sub() ClickCell(mfrm.mrsDENP, 0, "D2"),
            Function(f)
                Dim frm As mFrmSK_品番情報 = CType(f, mFrmSK_品番情報)
                Return Labels(frm.txt品番, frm.lblKISETU, frm.lblITAK, frm.lbl企画１, frm.lblKIKAK1, frm.lbl企画２, frm.lblKIKAK2, frm.lbl企画４, frm.lblKIKAK4, frm.lbl企画６, frm.lblKIKAK6, frm.lblHINBAN, frm.lblTAG)
            End Function)
        ' Labels and values alternate here, so "丈 : | |" means the 丈 value shows a single space.
        Assert.AreEqual("HB-001| 春夏| 委託|テーマ : | ナチュラル|素材 : | ウール|丈 : | |価格帯 : | 中価格| ジャケット| プロパー", strInfo)

        ' Clicking D7 in the same row opens the order detail dialog; the reader packs its total,
        ' row count, first row cells, second row END1 and whether row 2's first cell is orange, so
        ' ";;True" means an empty END1 on row 1 and an orange third row.
        Dim strDetail As String = CloseModal(Sub() ClickCell(mfrm.mrsDENP, 0, "D7"),
            Function(f)
                Dim frm As mFrmSK_発注明細 = CType(f, mFrmSK_発注明細)
                Return frm.txtHKosu.Text & ";" & frm.mrs発注明細.RowCount & ";" & RowText(frm.mrs発注明細, 0, "SIZE", "COLO", "HKOSU", "SKOSU", "END1") & ";" &
                    RowText(frm.mrs発注明細, 1, "END1") & ";" & (frm.mrs発注明細.Rows(2).Cells(0).Style.BackColor = Color.Orange)
            End Function)
        Assert.AreEqual("17;3;サイズＭ|レッド|10|8|2024/04/16;;True", strDetail)
    End Sub

    <Test>
    Public Sub Slip360_Kind1_D7OpensPurchaseDetail()
        mfrm = ShowSlip("gintInDenpNo=360", "gintInKubn=1", "gintInSdate=20240403", "gintInSEQ=2001")
        ' For slip 360, D7 opens the purchase detail dialog instead; its total of 6 spans two
        ' rows, the first holding 4.
        Dim strDetail As String = CloseModal(Sub() ClickCell(mfrm.mrsDENP, 0, "D7"),
            Function(f)
                Dim frm As mFrmSK_仕入明細 = CType(f, mFrmSK_仕入明細)
                Return frm.txtSKosu.Text & ";" & frm.mrs仕入明細.RowCount & ";" & RowText(frm.mrs仕入明細, 0, "JAN", "SIZE", "COLO", "SKOSU")
            End Function)
        Assert.AreEqual("6;2;4900000000011|サイズＭ|レッド|4", strDetail)
    End Sub

    <Test>
    Public Sub F11_ShowsPaymentDetailsOnSalesSlipOnly()
        mfrm = ShowSlip("gintInDenpNo=34", "gintInKubn=1", "gintInSdate=20240402", "gintInDenp=4001")
        ' F11 goes through the form's own KeyDown; per item the reader adds every subitem text and
        ' then whether the item is orange, so the expected string marks only the credit line.
        Dim strTender As String = CloseModal(Sub() PressKey(mfrm, Keys.F11),
            Function(f)
                Dim lvw As ListView = CType(f, mFrmSK_TENDER_Disp).lvwTender
                Dim lst As New List(Of String) From {f.Text}
                For Each objItem As ListViewItem In lvw.Items
                    For Each objSub As ListViewItem.ListViewSubItem In objItem.SubItems
                        lst.Add(objSub.Text)
                    Next
                    lst.Add(CStr(objItem.BackColor = Color.Orange))
                Next
                Return String.Join("|", lst)
            End Function)
        Assert.AreEqual("取引明細表示|1:現金|5,000|0| |1|False|2:クレジット|4,000|1|ＶＩＳＡ|3|True", strTender)
        ' Only the last form assigned to mfrm is closed by TearDown, so the first one is closed
        ' here before mfrm is replaced.
        mfrm.Close()

        mfrm = ShowSlip()
        ' Without key fields the form shows its default slip, where F11 opens no modal window and
        ' CloseModal returns Nothing.
        Assert.IsNull(CloseModal(Sub() PressKey(mfrm, Keys.F11)))
    End Sub

    <Test>
    Public Sub F1_ClosesAndWritesWorkerBackToSettings()
        mfrm = ShowSlip()
        ' The worker value set after showing is written on F1, padded to five digits: 7 becomes
        ' 00007.
        mfrm.glngIni担当者 = 7
        PressKey(mfrm, Keys.F1)
        Assert.IsFalse(mfrm.Visible)
        StringAssert.Contains("<Xml担当者>00007</Xml担当者>", File.ReadAllText(IniPath, Shift_JIS))
    End Sub

    <Test>
    Public Sub CaptionFile_WrittenOnFirstRun_ReadOnLaterRuns()
        ' With the caption file gone the first run must write it; the second run must take the
        ' title from the edited file, and Finally removes it so later tests start without it
        ' again.
        File.Delete(CaptionPath)
        mfrm = ShowSlip()
        mfrm.Close()
        Dim strXml As String = File.ReadAllText(CaptionPath, Shift_JIS)
        StringAssert.Contains("仕入伝票表示", strXml)
        File.WriteAllText(CaptionPath, strXml.Replace("仕入伝票表示", "仕入伝票照会"), Shift_JIS)
        Try
            mfrm = ShowSlip()
            Assert.AreEqual("仕入伝票照会", mfrm.lblTITLE.Text)
        Finally
            File.Delete(CaptionPath)
        End Try
    End Sub

    <Test>
    Public Sub Options_CostDisplay_ColourNames_StoreLock()
        WriteSettings("0")
        mfrm = ShowSlip()
        ' With setting 0, D6 and D7 come out empty while the colour and item names still show.
        Assert.AreEqual("||レッド|商品Ａ", RowText(mfrm.mrsDENP, 0, "D6", "D7", "D4", "D1"))
        mfrm.Close()

        WriteSettings("1")
        ' Reset sets every MAIN 999 value back to 0 before each test, so this change holds only
        ' for this test.
        Exec("UPDATE SNAME SET VALUE1 = 1 WHERE MAIN = 999 AND SUB IN (40, 49)")
        mfrm = ShowSlip()
        ' Under the store lock the item and its colour both come from store 0's product row.
        Assert.AreEqual("1,200|2,400|本部赤|本部商品Ａ", RowText(mfrm.mrsDENP, 0, "D6", "D7", "D4", "D1"))
    End Sub

    <Test>
    Public Sub NoRows_MessageAndClose()
        ' No sample rows match 9999; ShowSlip's CloseModal catches the message box into
        ' LastMessage, and the form is then no longer visible.
        mfrm = ShowSlip("gintInDenpNo=34", "gintInKubn=1", "gintInSdate=20240402", "gintInDenp=9999")
        StringAssert.Contains("対象データは見つかりませんでした", LastMessage)
        Assert.IsFalse(mfrm.Visible)
    End Sub

    <Test>
    Public Sub SettingsOrDatabaseUnavailable_MessageAndClose()
        File.Delete(IniPath)
        mfrm = ShowSlip()
        StringAssert.Contains("プログラム開始できませんでした", LastMessage)
        Assert.IsFalse(mfrm.Visible)

        ' The settings are rewritten first because the first half deleted them; the saved bytes
        ' prove a failed connect leaves the settings file as it was.
        WriteSettings()
        File.WriteAllText(IniPath, File.ReadAllText(IniPath, Shift_JIS).Replace(DbPath, "/nonexistent/denp.db"), Shift_JIS)
        Dim bytSettings() As Byte = File.ReadAllBytes(IniPath)
        mfrm = ShowSlip()
        StringAssert.Contains("データベースに接続できませんでした", LastMessage)
        Assert.IsFalse(mfrm.Visible)
        Assert.AreEqual(bytSettings, File.ReadAllBytes(IniPath))
    End Sub

    <Test>
    Public Sub FailingStatement_IsLogged()
        ' The log is deleted so only this run's entries are read; the renamed table makes the
        ' form's URTZM query fail, and Finally restores it because every test shares the one
        ' database.
        File.Delete(LogPath)
        Exec("ALTER TABLE URTZM RENAME TO URTZM_X")
        Try
            mfrm = ShowSlip("gintInDenpNo=34", "gintInKubn=1", "gintInSdate=20240402", "gintInDenp=4001")
        Finally
            Exec("ALTER TABLE URTZM_X RENAME TO URTZM")
        End Try
        Dim strLog As String = File.ReadAllText(LogPath, Shift_JIS)
        StringAssert.Contains("FrmDENP_DISP", strLog)
        StringAssert.Contains("FROM  URTZM A", strLog)
    End Sub

    <Test>
    Public Sub CallingScreen_HandsInConnection_WhichStaysOpen()
        Dim objCommDB As New clsCommDB.mclsCommDB With {.mstrPATH = Application.StartupPath}
        objCommDB.pfc共通開始(Nothing)
        Dim cnn As New OracleConnection With {.ConnectionString = "Data Source=" & DbPath}
        cnn.Open()
        ' The form gets an already open connection and common object before Show; the final check
        ' requires that closing the form leaves that connection open.
        mfrm = New mFrmSK_DENP_DISP With {.mcnnMate = cnn, .gobjCommDB = objCommDB}
        CloseModal(Sub() mfrm.Show())
        Pump()
        Assert.AreEqual(2, mfrm.mrsDENP.RowCount)
        mfrm.Close()
        Assert.AreEqual(ConnectionState.Open, cnn.State)
        cnn.Close()
    End Sub
End Class
