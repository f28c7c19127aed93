' Runs the startup and shutdown of this form. On load it either opens its own database connection
' through gobjCommDB or adopts one already open in mcnnMate, then hands that connection and
' gobjCommDB to each master-lookup object. It then copies the XML initial settings into globals,
' reads three display flags, and lays out the index arrays and grid style. On close it writes
' three settings back, calls the common shutdown, and closes the connection only when mblnDBOpen
' says this form opened it.
Option Explicit On

Partial Public Class mFrmSK_DENP_DISP
    Inherits System.Windows.Forms.Form

    '設定ファイル情報項目

    Private Const C_検索 As Integer = 11
    ''' <summary>
    ''' C_検索 (11) and C_選択 (12) are slots shared by mudtlblArray and mudttxtArray, so the same index
    ''' pairs lblDDate with txtDDate and lblDenp with txtDenp.
    ''' </summary>
    Private Const C_選択 As Integer = 12


    Private Sub mfrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


        'INIファイルリライト
        gobjCommDB.Xml初期設定.Xml担当者 = Format(glngIni担当者, "00000")
        gobjCommDB.Xml初期設定.Xml担当Level = Format(gintIni担当Level, "0")
        gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATHLast

        ' Common shutdown runs first; the connection is closed only when mblnDBOpen is True, so a
        ' connection supplied from outside stays open for its owner.
        gobjCommDB.psb共通終了()
        If mblnDBOpen = True Then
            gobjCommDB.mcnnMate.Close()
        End If
    End Sub

    Private Sub mfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblVer.Text = "Ver " & Me.ProductVersion

        Me.Text = "  "

        'INIファイル読込
        gstrAPL_PATH = Application.StartupPath
        gobjCommDB.mstrPATH = gstrAPL_PATH

        '親から起動されていない場合
        If mcnnMate.State = ConnectionState.Closed Then
            'DB処理準備
            If gobjCommDB.pfc共通開始(Nothing) = False Then
                MsgBox("プログラム開始できませんでした。強制終了いたします。")
                ' mbln強制終了 is set before Close, and Exit Sub skips the rest of loading, including
                ' mfrm_Load_Sub.
                mbln強制終了 = True
                Me.Close()
                Exit Sub
            End If

            'オラクルOPEN
            If gobjCommDB.pfcDBOpen() = False Then
                MsgBox("データベースに接続できませんでした。強制終了いたします。")
                mbln強制終了 = True
                Me.Close()
                Exit Sub
            End If

            ' This form now owns the connection; mblnDBOpen = True makes FormClosed close it.
            mcnnMate = gobjCommDB.mcnnMate
            mblnDBOpen = True

        Else
            'DBセット
            gobjCommDB.mcnnMate = mcnnMate
            mblnDBOpen = False
        End If


        'OBJセット
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjKmf.mcnnMate = gobjCommDB.mcnnMate
        gobjBumon.mcnnMate = gobjCommDB.mcnnMate
        gobjSName.mcnnMate = gobjCommDB.mcnnMate
        gobjSystm.mcnnMate = gobjCommDB.mcnnMate
        gobjHINBAN.mcnnMate = gobjCommDB.mcnnMate
        gobjMs_Get.mcnnMate = gobjCommDB.mcnnMate

        gobjTenpo.mobjcommDB = gobjCommDB
        gobjTanto.mobjcommDB = gobjCommDB
        gobjSiire.mobjcommDB = gobjCommDB
        gobjKmf.mobjcommDB = gobjCommDB
        gobjBumon.mobjcommDB = gobjCommDB
        gobjSName.mobjcommDB = gobjCommDB
        gobjSystm.mobjcommDB = gobjCommDB
        gobjHINBAN.mobjcommDB = gobjCommDB
        gobjMs_Get.mobjCmn = gobjCommDB


        ' Start date and time come from the database clock via pfcGetSysdate, not from the local
        ' machine.
        gobjCommDB.pfcGetSysdate()
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time

        gintIni会社 = gobjCommDB.Xml初期設定.Xml会社
        gintIni店舗 = gobjCommDB.Xml初期設定.Xml店舗
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = gobjCommDB.Xml初期設定.Xml端末
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        ' glngIni担当者, gintIni担当Level and gstrIniCSV_WRITE_PATHLast are the values FormClosed
        ' writes back into Xml初期設定.
        glngIni担当者 = gobjCommDB.Xml初期設定.Xml担当者
        gintInt複数起動 = gobjCommDB.Xml初期設定.Xml複数起動
        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル

        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        gintIniCSV_READ_Last = gobjCommDB.Xml初期設定.XmlCSV_READ_Last

        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        gintIniCSV_WRITE_Last = gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last

        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH
        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG

        gintIni端末Level = gobjCommDB.Xml初期設定.Xml端末Level
        gintIni担当Level = gobjCommDB.Xml初期設定.Xml担当Level

        gintIniメンテMode = gobjCommDB.Xml初期設定.XmlメンテMode
        gblnIni実行chk = gobjCommDB.Xml初期設定.Xml実行チェック
        gintIniSuperPassWord = gobjCommDB.Xml初期設定.XmlSuperPassWord
        gintIniPrintNo = gobjCommDB.Xml初期設定.XmlPrintNo
        gintIni検索 = gobjCommDB.Xml初期設定.Xml検索
        gintIni処理店舗 = gobjCommDB.Xml初期設定.Xml処理店舗
        gintIni下代表示 = gobjCommDB.Xml初期設定.Xml下代表示

        ' Each of the three flags is read through slot 0 of mudtSNAME keyed by company, main 999
        ' and a sub code (40, 49, 50); when fncその他名_get returns False the default 0 is kept, and
        ' mdecVALUE1 is narrowed to Integer.
        gintSyohnTenpoLock = 0
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 40
            If .fncその他名_get() = True Then
                gintSyohnTenpoLock = .mudtSNAME(0).mdecVALUE1
            End If
        End With

        'カラー表示タイプ
        With gobjSName.mudtSNAME(0)
            ' The key fields are set again because the previous lookup used the same slot.
            .mintKAISYA = gintIni会社
            .mintMAIN = 999
            .mlngSUB = 49
        End With
        gintColorNameType = 0
        If gobjSName.fncその他名_get() = True Then
            gintColorNameType = gobjSName.mudtSNAME(0).mdecVALUE1
        End If

        'サイズ表示タイプ
        With gobjSName.mudtSNAME(0)
            .mintKAISYA = gintIni会社
            .mintMAIN = 999
            .mlngSUB = 50
        End With
        gintSizeNameType = 0
        If gobjSName.fncその他名_get() = True Then
            gintSizeNameType = gobjSName.mudtSNAME(0).mdecVALUE1
        End If

        ' Reached only after database setup succeeded, since both failure paths exit early.
        Call mfrm_Load_Sub()
    End Sub

    Private Sub mfrm_Load_Sub()

        'ラベル項目Index設定
        mudtlblArray(1) = lblKubn
        mudtlblArray(2) = lblTenpo
        mudtlblArray(3) = lblCond1
        mudtlblArray(4) = lblTanto
        mudtlblArray(5) = lblBiko
        mudtlblArray(6) = lblCond2
        mudtlblArray(7) = lblCond3
        mudtlblArray(8) = lblCond4
        mudtlblArray(9) = lblBiko2
        mudtlblArray(10) = lblSDate
        mudtlblArray(C_検索) = lblDDate
        mudtlblArray(C_選択) = lblDenp
        mudtlblArray(13) = lblCond5
        mudtlblArray(14) = lblCond6
        mudtlblArray(15) = lblCond7

        mudttxtArray(1) = txtKUBN
        mudttxtArray(2) = txtTenpo
        mudttxtArray(3) = txtCond1
        mudttxtArray(4) = txtTANTO
        mudttxtArray(5) = txtBIKO
        mudttxtArray(6) = txtCond2
        mudttxtArray(7) = txtCond3
        mudttxtArray(8) = txtCond4
        mudttxtArray(9) = txtBiko2
        mudttxtArray(10) = txtSDate
        mudttxtArray(C_検索) = txtDDate
        mudttxtArray(C_選択) = txtDenp
        mudttxtArray(13) = txtCond5
        mudttxtArray(14) = txtCond6
        mudttxtArray(15) = txtCond7

        'ウインドウサイズ　センター表示
        With Me
            ' KeyPreview lets the form see key events before the focused control.
            .KeyPreview = True
            .StartPosition = FormStartPosition.CenterScreen
            .MaximizeBox = False
            .MinimizeBox = False
            .FormBorderStyle = FormBorderStyle.Fixed3D
        End With

        'マルチRowコントロール定義
        With Me.mrsDENP

            .ScrollBars = ScrollBars.Vertical
            ' Both gradient colours are the same, so alternating rows get a flat tint instead of a
            ' visible gradient.
            .AlternatingRowsDefaultCellStyle.GradientColors = {Color.FromArgb(192, 255, 255), Color.FromArgb(192, 255, 255)}
            .AlternatingRowsDefaultCellStyle.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.Center   '2
            .AlternatingRowsDefaultCellStyle.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Vertical '2

        End With
    End Sub


End Class
