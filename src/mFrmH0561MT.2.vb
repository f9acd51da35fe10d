' When the form closes, copies the current staff values and last CSV path into gobjCommDB's
' settings, has it save them, closes its connection if open, then drops the shared global objects.
Partial Public Class mFrmH0561MT
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------
    '----------------------------------------------------------------------
    ' イベント
    '----------------------------------------------------------------------
    ''' <summary>
    ''' フォームクローズ処理
    ''' </summary>
    '----------------------------------------------------------------------
    Private Sub mFrmH0561MT_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        '担当者と担当者レベルを外部ファイルに保存する

        gobjCommDB.Xml初期設定.Xml担当者 = Format(glngIni担当者, "#0") 'Upd 2011/12/03
        ' The "#0" and "0" patterns both keep at least one digit, so a zero value is saved as "0",
        ' not empty.
        gobjCommDB.Xml初期設定.Xml担当Level = Format(gintIni担当Level, "0") 'Upd 2011/11/27

        ' 新たに追加 2009/09/25
        gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATHLast

        ' ファイル書き込み
        gobjCommDB.psb共通終了()

        'DBオープン済の場合はクローズ
        If mblnDBOpen = True Then
            ' This must run before gobjCommDB is set to Nothing below, because the connection is
            ' reached only through it.
            gobjCommDB.mcnnMate.Close()
        End If

        '各クラスモジュールの破棄
        gobjCommDB = Nothing
        gobjTenpo = Nothing
        gobjTanto = Nothing
        gobjSName = Nothing
        gobjBumon = Nothing
        gobjSyohn = Nothing

        gFrmMs_Get = Nothing

    End Sub
End Class
