Option Strict Off
Option Explicit On
Imports System.Data.OracleClient

Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' フォームロードイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mFrmMT0902_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The screen definition is read before any name lookup or item setup in this handler.
        subXml_画面定義_Read()

        '店舗名の取得
        subGetTenpoNM()

        '担当者名の取得
        subGetTantoNM()

        ' Screen item setup runs after store and staff names are loaded but before the other names
        ' are fetched. Moving it changes which name lists already exist when it runs.
        sub画面項目セット処理()

        '分類名の取得
        subGetDbnriNM()

        '部門名の取得
        subGetBunriNM()

        '部名の取得
        subGetBumonNM()

        '仕入先名の取得
        subGetSiireNM()

        'メーカー名の取得
        subGetMakerNM()

        'クラス名の取得
        subGetClassNM()

        'レジ名の取得
        subGetRegmfNM()

        '商品名の取得
        subGetSnameNM()

        'コンボボックスデータの設定
        subコンボボックスデータ設定()

    End Sub

End Class
