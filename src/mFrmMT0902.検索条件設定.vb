Imports System.Data.OracleClient
Imports MT0902.ModMT0902_Main

Partial Public Class mFrmMT0902

    ''' <summary>
    ''' Copies each active search item from the screen into the same index of gPara基本, gPara基本合計 and
    ''' gPara基本明細, using the index from gudt項目Data. Items whose mintFlag is not 1 are not touched,
    ''' and no array is reset here, so their entries keep whatever was last stored in them. Each
    ''' item's index in gudt項目Data and in the three arrays must stay the same.
    ''' </summary>
    Private Sub sub検索条件設定()

        '日付基本
        If gudt項目Data(C_日付).mintFlag = M_Lng_ON Then
            ' An active date item always sets blnWhereFlag, whatever range was entered; there is
            ' no default range that turns it off. The slashes are removed so that only the digits
            ' are stored.
            If gudt項目Data(C_日付).mintToTxtFlag = M_Lng_ON Then
                ' Both boxes are read in this branch. From and To are stored without being
                ' compared, so a From later than the To is kept as typed, and nothing here swaps
                ' them.
                gPara基本(C_日付).blnWhereFlag = True
                gPara基本(C_日付).lngFrom = Replace(txt日付From.Text, "/", "")
                gPara基本(C_日付).lngTo = Replace(txt日付To.Text, "/", "")
                ' The total array receives the same three values as gPara基本. After this block all
                ' three arrays hold identical entries for the date item.
                gPara基本合計(C_日付).blnWhereFlag = True
                gPara基本合計(C_日付).lngFrom = Replace(txt日付From.Text, "/", "")
                gPara基本合計(C_日付).lngTo = Replace(txt日付To.Text, "/", "")
                ' The detail array gets the same values last. The three writes do not depend on
                ' one another, so their order here does not change the result.
                gPara基本明細(C_日付).blnWhereFlag = True
                gPara基本明細(C_日付).lngFrom = Replace(txt日付From.Text, "/", "")
                gPara基本明細(C_日付).lngTo = Replace(txt日付To.Text, "/", "")
            Else
                ' Without a To date, the From date fills both bounds, which limits the search to
                ' that single date.
                gPara基本(C_日付).blnWhereFlag = True
                ' Only txt日付From is read on this path. Whatever the To box holds is ignored and
                ' never copied into any array.
                gPara基本(C_日付).lngFrom = Replace(txt日付From.Text, "/", "")
                gPara基本(C_日付).lngTo = Replace(txt日付From.Text, "/", "")
                gPara基本合計(C_日付).blnWhereFlag = True
                gPara基本合計(C_日付).lngFrom = Replace(txt日付From.Text, "/", "")
                gPara基本合計(C_日付).lngTo = Replace(txt日付From.Text, "/", "")
                gPara基本明細(C_日付).blnWhereFlag = True
                gPara基本明細(C_日付).lngFrom = Replace(txt日付From.Text, "/", "")
                gPara基本明細(C_日付).lngTo = Replace(txt日付From.Text, "/", "")
            End If
        End If

        '時間
        If gudt項目Data(C_時間).mintFlag = M_Lng_ON Then
            ' Any mintToTxtFlag value other than M_Lng_ON, not only an explicit off value, sends
            ' the item to the single-value branch below. Every item in this method is decided by a
            ' test of this same shape.
            If gudt項目Data(C_時間).mintToTxtFlag = M_Lng_ON Then
                gPara基本(C_時間).blnWhereFlag = True
                ' Colons are stripped, so "09:30" is stored from "0930". As with the date, an
                ' active time item always sets the filter.
                gPara基本(C_時間).lngFrom = Replace(txt時間From.Text, ":", "")
                ' The To text is stripped in the same way as From. The two are stored without
                ' being compared, so a reversed pair stays reversed.
                gPara基本(C_時間).lngTo = Replace(txt時間To.Text, ":", "")
                ' The total and detail entries get the same stripped pair as gPara基本, just as the
                ' date item fills all three arrays.
                gPara基本合計(C_時間).blnWhereFlag = True
                gPara基本合計(C_時間).lngFrom = Replace(txt時間From.Text, ":", "")
                gPara基本合計(C_時間).lngTo = Replace(txt時間To.Text, ":", "")
                gPara基本明細(C_時間).blnWhereFlag = True
                gPara基本明細(C_時間).lngFrom = Replace(txt時間From.Text, ":", "")
                gPara基本明細(C_時間).lngTo = Replace(txt時間To.Text, ":", "")
            Else
                ' As on the date path, only txt時間From is read. Both bounds hold the same stripped
                ' text, so the entry selects that one time.
                gPara基本(C_時間).blnWhereFlag = True
                gPara基本(C_時間).lngFrom = Replace(txt時間From.Text, ":", "")
                gPara基本(C_時間).lngTo = Replace(txt時間From.Text, ":", "")
                gPara基本合計(C_時間).blnWhereFlag = True
                gPara基本合計(C_時間).lngFrom = Replace(txt時間From.Text, ":", "")
                gPara基本合計(C_時間).lngTo = Replace(txt時間From.Text, ":", "")
                gPara基本明細(C_時間).blnWhereFlag = True
                gPara基本明細(C_時間).lngFrom = Replace(txt時間From.Text, ":", "")
                gPara基本明細(C_時間).lngTo = Replace(txt時間From.Text, ":", "")
            End If
        End If

        '店舗
        If gudt項目Data(C_店舗).mintFlag = M_Lng_ON Then
            ' The store item is written to all three arrays in both branches. The date, time, 仕入,
            ' 担当, 顧客 and 客層 items follow the same pattern.
            If gudt項目Data(C_店舗).mintToTxtFlag = M_Lng_ON Then
                ' VB's And does not short-circuit, so both boxes are converted before the results
                ' are combined. An empty or non-numeric text in either box makes CLng throw here,
                ' even when the other box already rules out the default. Only the exact pair 0 and
                ' 99999 counts as the full range; 0 to 99998 still sets a filter.
                If CLng(txt店舗From.Text) = 0 And CLng(txt店舗To.Text) = 99999 Then
                    ' The flag is cleared in all three arrays together. Since no array is reset
                    ' before this method runs, skipping any one of these lines would leave a True
                    ' from an earlier run at this index.
                    gPara基本(C_店舗).blnWhereFlag = False
                    gPara基本合計(C_店舗).blnWhereFlag = False
                    gPara基本明細(C_店舗).blnWhereFlag = False
                Else
                    ' Worked example: From 1 and To 99999 make 1 = 0 False, so the whole test is
                    ' False and this branch turns the filter on. Zero padding does not affect the
                    ' test, since CLng("00000") gives 0.
                    gPara基本(C_店舗).blnWhereFlag = True
                    gPara基本合計(C_店舗).blnWhereFlag = True
                    gPara基本明細(C_店舗).blnWhereFlag = True
                End If
                ' The bounds are copied whether or not the flag was just cleared, so the entry
                ' always mirrors the boxes and the flag alone decides if a filter applies. From
                ' and To are copied as typed; nothing here reorders them.
                gPara基本(C_店舗).lngFrom = txt店舗From.Text
                ' The stored values are taken from the Text properties again, not from the CLng
                ' results computed in the test, which are discarded once the test is done.
                gPara基本(C_店舗).lngTo = txt店舗To.Text
                gPara基本合計(C_店舗).lngFrom = txt店舗From.Text
                gPara基本合計(C_店舗).lngTo = txt店舗To.Text
                gPara基本明細(C_店舗).lngFrom = txt店舗From.Text
                gPara基本明細(C_店舗).lngTo = txt店舗To.Text

            Else
                ' With no To box in use, the From value is written to both bounds, so the range
                ' matches that single code only. The full-range check is skipped on this path, so
                ' a From of 0 still adds a filter that matches 0.
                gPara基本(C_店舗).blnWhereFlag = True
                ' Unlike the range branch, this path calls no CLng, so the From text is not
                ' checked for a number here.
                gPara基本(C_店舗).lngFrom = txt店舗From.Text
                gPara基本(C_店舗).lngTo = txt店舗From.Text
                gPara基本合計(C_店舗).blnWhereFlag = True
                gPara基本合計(C_店舗).lngFrom = txt店舗From.Text
                gPara基本合計(C_店舗).lngTo = txt店舗From.Text
                gPara基本明細(C_店舗).blnWhereFlag = True
                gPara基本明細(C_店舗).lngFrom = txt店舗From.Text
                gPara基本明細(C_店舗).lngTo = txt店舗From.Text
            End If
        End If

        '大分類
        If gudt項目Data(C_大分).mintFlag = M_Lng_ON Then
            If gudt項目Data(C_大分).mintToTxtFlag = M_Lng_ON Then
                ' Only gPara基本 and gPara基本明細 are set for this item, and its gPara基本合計 entry is
                ' left as it was. The same holds for 分類, 部門, メーカー, クラス, 商品, 酒級, 棚番号 and 端末番号.
                If CLng(txt大分類From.Text) = 0 And CLng(txt大分類To.Text) = 9999 Then
                    ' Worked example: From 0000 and To 9999 convert to 0 and 9999, so the test
                    ' passes and the filter is cleared in both arrays written. From 0 with To 999
                    ' fails the test and takes the Else.
                    gPara基本(C_大分).blnWhereFlag = False
                    gPara基本明細(C_大分).blnWhereFlag = False
                Else
                    ' Setting True in both written arrays keeps the basic and detail entries in
                    ' agreement for this index after an active run.
                    gPara基本(C_大分).blnWhereFlag = True
                    gPara基本明細(C_大分).blnWhereFlag = True
                End If
                ' The bounds are copied after the flag decision and on both outcomes, so a cleared
                ' entry still carries the typed range.
                gPara基本(C_大分).lngFrom = txt大分類From.Text
                gPara基本(C_大分).lngTo = txt大分類To.Text
                gPara基本明細(C_大分).lngFrom = txt大分類From.Text
                gPara基本明細(C_大分).lngTo = txt大分類To.Text
            Else
                ' Single-value path: the From text fills both bounds in the two arrays this item
                ' uses, and no CLng runs on the text.
                gPara基本(C_大分).blnWhereFlag = True
                gPara基本(C_大分).lngFrom = txt大分類From.Text
                gPara基本(C_大分).lngTo = txt大分類From.Text
                gPara基本明細(C_大分).blnWhereFlag = True
                gPara基本明細(C_大分).lngFrom = txt大分類From.Text
                gPara基本明細(C_大分).lngTo = txt大分類From.Text
            End If
        End If

        '分類
        If gudt項目Data(C_分類).mintFlag = M_Lng_ON Then
            ' 分類 follows the 大分類 block exactly, with the same 0 to 9999 full range and the same
            ' two arrays.
            If gudt項目Data(C_分類).mintToTxtFlag = M_Lng_ON Then
                If CLng(txt分類From.Text) = 0 And CLng(txt分類To.Text) = 9999 Then
                    gPara基本(C_分類).blnWhereFlag = False
                    gPara基本明細(C_分類).blnWhereFlag = False
                Else
                    gPara基本(C_分類).blnWhereFlag = True
                    gPara基本明細(C_分類).blnWhereFlag = True
                End If
                gPara基本(C_分類).lngFrom = txt分類From.Text
                gPara基本(C_分類).lngTo = txt分類To.Text
                gPara基本明細(C_分類).lngFrom = txt分類From.Text
                gPara基本明細(C_分類).lngTo = txt分類To.Text
            Else
                ' With no To box, the From text becomes both bounds, so the entry matches that one
                ' code.
                gPara基本(C_分類).blnWhereFlag = True
                gPara基本(C_分類).lngFrom = txt分類From.Text
                gPara基本(C_分類).lngTo = txt分類From.Text
                gPara基本明細(C_分類).blnWhereFlag = True
                gPara基本明細(C_分類).lngFrom = txt分類From.Text
                gPara基本明細(C_分類).lngTo = txt分類From.Text
            End If
        End If

        '部門
        If gudt項目Data(C_部門).mintFlag = M_Lng_ON Then
            ' 部門 repeats the pattern with a 0 to 9999 full range. Each category block is its own
            ' copy, so a change made to one is not picked up by the others.
            If gudt項目Data(C_部門).mintToTxtFlag = M_Lng_ON Then
                If CLng(txt部門From.Text) = 0 And CLng(txt部門To.Text) = 9999 Then
                    gPara基本(C_部門).blnWhereFlag = False
                    gPara基本明細(C_部門).blnWhereFlag = False
                Else
                    gPara基本(C_部門).blnWhereFlag = True
                    gPara基本明細(C_部門).blnWhereFlag = True
                End If
                gPara基本(C_部門).lngFrom = txt部門From.Text
                gPara基本(C_部門).lngTo = txt部門To.Text
                gPara基本明細(C_部門).lngFrom = txt部門From.Text
                gPara基本明細(C_部門).lngTo = txt部門To.Text
            Else
                ' Single-value path for 部門: From fills both bounds in the basic and detail arrays.
                gPara基本(C_部門).blnWhereFlag = True
                gPara基本(C_部門).lngFrom = txt部門From.Text
                gPara基本(C_部門).lngTo = txt部門From.Text
                gPara基本明細(C_部門).blnWhereFlag = True
                gPara基本明細(C_部門).lngFrom = txt部門From.Text
                gPara基本明細(C_部門).lngTo = txt部門From.Text
            End If
        End If

        '仕入先
        If gudt項目Data(C_仕入).mintFlag = M_Lng_ON Then
            ' Supplier entries go to all three arrays in both branches, unlike the category items
            ' above.
            If gudt項目Data(C_仕入).mintToTxtFlag = M_Lng_ON Then
                ' Each item has its own upper limit for the full range: 999999 here, 99999 for
                ' stores, 9999 for categories. A block copied to another item needs its limit
                ' changed to match.
                If CLng(txt仕入From.Text) = 0 And CLng(txt仕入To.Text) = 999999 Then
                    ' Worked example: only the pair 0 and 999999 reaches this line. A To of 99999,
                    ' the store limit, keeps the supplier filter on.
                    gPara基本(C_仕入).blnWhereFlag = False
                    gPara基本合計(C_仕入).blnWhereFlag = False
                    gPara基本明細(C_仕入).blnWhereFlag = False
                Else
                    gPara基本(C_仕入).blnWhereFlag = True
                    gPara基本合計(C_仕入).blnWhereFlag = True
                    gPara基本明細(C_仕入).blnWhereFlag = True
                End If
                gPara基本(C_仕入).lngFrom = txt仕入From.Text
                gPara基本(C_仕入).lngTo = txt仕入To.Text
                gPara基本合計(C_仕入).lngFrom = txt仕入From.Text
                gPara基本合計(C_仕入).lngTo = txt仕入To.Text
                gPara基本明細(C_仕入).lngFrom = txt仕入From.Text
                gPara基本明細(C_仕入).lngTo = txt仕入To.Text
            Else
                ' With no To box, the supplier From text becomes both bounds in all three arrays.
                gPara基本(C_仕入).blnWhereFlag = True
                gPara基本(C_仕入).lngFrom = txt仕入From.Text
                gPara基本(C_仕入).lngTo = txt仕入From.Text
                gPara基本合計(C_仕入).blnWhereFlag = True
                gPara基本合計(C_仕入).lngFrom = txt仕入From.Text
                gPara基本合計(C_仕入).lngTo = txt仕入From.Text
                gPara基本明細(C_仕入).blnWhereFlag = True
                gPara基本明細(C_仕入).lngFrom = txt仕入From.Text
                gPara基本明細(C_仕入).lngTo = txt仕入From.Text
            End If
        End If

        'メーカー
        If gudt項目Data(C_メーカー).mintFlag = M_Lng_ON Then
            ' The maker's full range runs up to nine nines, 999999999, which also lies within the
            ' Integer range. The test still converts with CLng, like the other items.
            If gudt項目Data(C_メーカー).mintToTxtFlag = M_Lng_ON Then
                If CLng(txtメーカーFrom.Text) = 0 And CLng(txtメーカーTo.Text) = 999999999 Then
                    gPara基本(C_メーカー).blnWhereFlag = False
                    gPara基本明細(C_メーカー).blnWhereFlag = False
                Else
                    gPara基本(C_メーカー).blnWhereFlag = True
                    gPara基本明細(C_メーカー).blnWhereFlag = True
                End If
                ' When the full range is typed in, it is still copied into both bounds, so the
                ' entry holds that range alongside a False flag.
                gPara基本(C_メーカー).lngFrom = txtメーカーFrom.Text
                gPara基本(C_メーカー).lngTo = txtメーカーTo.Text
                gPara基本明細(C_メーカー).lngFrom = txtメーカーFrom.Text
                gPara基本明細(C_メーカー).lngTo = txtメーカーTo.Text
            Else
                gPara基本(C_メーカー).blnWhereFlag = True
                gPara基本(C_メーカー).lngFrom = txtメーカーFrom.Text
                gPara基本(C_メーカー).lngTo = txtメーカーFrom.Text
                gPara基本明細(C_メーカー).blnWhereFlag = True
                gPara基本明細(C_メーカー).lngFrom = txtメーカーFrom.Text
                gPara基本明細(C_メーカー).lngTo = txtメーカーFrom.Text
            End If
        End If

        'クラス
        If gudt項目Data(C_クラス).mintFlag = M_Lng_ON Then
            ' クラス uses the 0 to 9999 full range again. A class range of 0 to 9999 clears the
            ' filter, while 1 to 9999 keeps it.
            If gudt項目Data(C_クラス).mintToTxtFlag = M_Lng_ON Then
                If CLng(txtクラスFrom.Text) = 0 And CLng(txtクラスTo.Text) = 9999 Then
                    gPara基本(C_クラス).blnWhereFlag = False
                    gPara基本明細(C_クラス).blnWhereFlag = False
                Else
                    gPara基本(C_クラス).blnWhereFlag = True
                    gPara基本明細(C_クラス).blnWhereFlag = True
                End If
                gPara基本(C_クラス).lngFrom = txtクラスFrom.Text
                gPara基本(C_クラス).lngTo = txtクラスTo.Text
                gPara基本明細(C_クラス).lngFrom = txtクラスFrom.Text
                gPara基本明細(C_クラス).lngTo = txtクラスTo.Text
            Else
                ' Single-value path: From fills both bounds in the basic and detail arrays.
                gPara基本(C_クラス).blnWhereFlag = True
                gPara基本(C_クラス).lngFrom = txtクラスFrom.Text
                gPara基本(C_クラス).lngTo = txtクラスFrom.Text
                gPara基本明細(C_クラス).blnWhereFlag = True
                gPara基本明細(C_クラス).lngFrom = txtクラスFrom.Text
                gPara基本明細(C_クラス).lngTo = txtクラスFrom.Text
            End If
        End If

        '商品
        If gudt項目Data(C_商品).mintFlag = M_Lng_ON Then
            If gudt項目Data(C_商品).mintToTxtFlag = M_Lng_ON Then
                ' The 13-digit upper bound is beyond the Integer range, so the comparison has to
                ' be done in Long through CLng. 顧客 uses the same bound.
                If CLng(txt商品From.Text) = 0 And CLng(txt商品To.Text) = 9999999999999 Then
                    ' With both comparisons True, the entry is cleared in the two arrays this item
                    ' uses. A To of 999999999999, one digit short, still filters.
                    gPara基本(C_商品).blnWhereFlag = False
                    gPara基本明細(C_商品).blnWhereFlag = False
                Else
                    gPara基本(C_商品).blnWhereFlag = True
                    gPara基本明細(C_商品).blnWhereFlag = True
                End If
                gPara基本(C_商品).lngFrom = txt商品From.Text
                gPara基本(C_商品).lngTo = txt商品To.Text
                gPara基本明細(C_商品).lngFrom = txt商品From.Text
                gPara基本明細(C_商品).lngTo = txt商品To.Text
            Else
                ' Single-value product path: the From text becomes both bounds, and no CLng runs
                ' here.
                gPara基本(C_商品).blnWhereFlag = True
                gPara基本(C_商品).lngFrom = txt商品From.Text
                gPara基本(C_商品).lngTo = txt商品From.Text
                gPara基本明細(C_商品).blnWhereFlag = True
                gPara基本明細(C_商品).lngFrom = txt商品From.Text
                gPara基本明細(C_商品).lngTo = txt商品From.Text
            End If
        End If

        '担当
        If gudt項目Data(C_担当).mintFlag = M_Lng_ON Then
            ' Staff codes use 0 to 99999, the same full range as stores, and all three arrays are
            ' written.
            If gudt項目Data(C_担当).mintToTxtFlag = M_Lng_ON Then
                If CLng(txt担当From.Text) = 0 And CLng(txt担当To.Text) = 99999 Then
                    gPara基本(C_担当).blnWhereFlag = False
                    gPara基本合計(C_担当).blnWhereFlag = False
                    gPara基本明細(C_担当).blnWhereFlag = False
                Else
                    gPara基本(C_担当).blnWhereFlag = True
                    gPara基本合計(C_担当).blnWhereFlag = True
                    gPara基本明細(C_担当).blnWhereFlag = True
                End If
                ' The bounds are copied into all three arrays whatever the flag became, so the
                ' entries mirror the boxes.
                gPara基本(C_担当).lngFrom = txt担当From.Text
                gPara基本(C_担当).lngTo = txt担当To.Text
                gPara基本合計(C_担当).lngFrom = txt担当From.Text
                gPara基本合計(C_担当).lngTo = txt担当To.Text
                gPara基本明細(C_担当).lngFrom = txt担当From.Text
                gPara基本明細(C_担当).lngTo = txt担当To.Text
            Else
                ' With no To box, the staff From text fills both bounds in all three arrays.
                gPara基本(C_担当).blnWhereFlag = True
                gPara基本(C_担当).lngFrom = txt担当From.Text
                gPara基本(C_担当).lngTo = txt担当From.Text
                gPara基本合計(C_担当).blnWhereFlag = True
                gPara基本合計(C_担当).lngFrom = txt担当From.Text
                gPara基本合計(C_担当).lngTo = txt担当From.Text
                gPara基本明細(C_担当).blnWhereFlag = True
                gPara基本明細(C_担当).lngFrom = txt担当From.Text
                gPara基本明細(C_担当).lngTo = txt担当From.Text
            End If
        End If

        '顧客
        If gudt項目Data(C_顧客).mintFlag = M_Lng_ON Then
            If gudt項目Data(C_顧客).mintToTxtFlag = M_Lng_ON Then
                ' Unlike 商品, which shares this 13-digit bound, customers are written to all three
                ' arrays, including the total array.
                If CLng(txt顧客From.Text) = 0 And CLng(txt顧客To.Text) = 9999999999999 Then
                    ' For customers, the pair 0 and 9999999999999 clears the flag in all three
                    ' arrays at once.
                    gPara基本(C_顧客).blnWhereFlag = False
                    gPara基本合計(C_顧客).blnWhereFlag = False
                    gPara基本明細(C_顧客).blnWhereFlag = False
                Else
                    gPara基本(C_顧客).blnWhereFlag = True
                    gPara基本合計(C_顧客).blnWhereFlag = True
                    gPara基本明細(C_顧客).blnWhereFlag = True
                End If
                gPara基本(C_顧客).lngFrom = txt顧客From.Text
                gPara基本(C_顧客).lngTo = txt顧客To.Text
                gPara基本合計(C_顧客).lngFrom = txt顧客From.Text
                gPara基本合計(C_顧客).lngTo = txt顧客To.Text
                gPara基本明細(C_顧客).lngFrom = txt顧客From.Text
                gPara基本明細(C_顧客).lngTo = txt顧客To.Text
            Else
                ' Single-value customer path: From becomes both bounds in all three arrays.
                gPara基本(C_顧客).blnWhereFlag = True
                gPara基本(C_顧客).lngFrom = txt顧客From.Text
                gPara基本(C_顧客).lngTo = txt顧客From.Text
                gPara基本合計(C_顧客).blnWhereFlag = True
                gPara基本合計(C_顧客).lngFrom = txt顧客From.Text
                gPara基本合計(C_顧客).lngTo = txt顧客From.Text
                gPara基本明細(C_顧客).blnWhereFlag = True
                gPara基本明細(C_顧客).lngFrom = txt顧客From.Text
                gPara基本明細(C_顧客).lngTo = txt顧客From.Text
            End If
        End If

        '客層
        If gudt項目Data(C_客層).mintFlag = M_Lng_ON Then
            ' 客層 takes 0 to 999 as its full range. From 0 with To 999 clears the flag; From 0 with
            ' To 99 sets it and stores that narrower range.
            If gudt項目Data(C_客層).mintToTxtFlag = M_Lng_ON Then
                If CLng(txt客層From.Text) = 0 And CLng(txt客層To.Text) = 999 Then
                    gPara基本(C_客層).blnWhereFlag = False
                    gPara基本合計(C_客層).blnWhereFlag = False
                    gPara基本明細(C_客層).blnWhereFlag = False
                Else
                    gPara基本(C_客層).blnWhereFlag = True
                    gPara基本合計(C_客層).blnWhereFlag = True
                    gPara基本明細(C_客層).blnWhereFlag = True
                End If
                ' The bounds are written to all three arrays on both outcomes of the test above.
                gPara基本(C_客層).lngFrom = txt客層From.Text
                gPara基本(C_客層).lngTo = txt客層To.Text
                gPara基本合計(C_客層).lngFrom = txt客層From.Text
                gPara基本合計(C_客層).lngTo = txt客層To.Text
                gPara基本明細(C_客層).lngFrom = txt客層From.Text
                gPara基本明細(C_客層).lngTo = txt客層To.Text
            Else
                ' With no To box, the From text fills both bounds in all three arrays.
                gPara基本(C_客層).blnWhereFlag = True
                gPara基本(C_客層).lngFrom = txt客層From.Text
                gPara基本(C_客層).lngTo = txt客層From.Text
                gPara基本合計(C_客層).blnWhereFlag = True
                gPara基本合計(C_客層).lngFrom = txt客層From.Text
                gPara基本合計(C_客層).lngTo = txt客層From.Text
                gPara基本明細(C_客層).blnWhereFlag = True
                gPara基本明細(C_客層).lngFrom = txt客層From.Text
                gPara基本明細(C_客層).lngTo = txt客層From.Text
            End If
        End If

        '酒級
        If gudt項目Data(C_酒級).mintFlag = M_Lng_ON Then
            ' 酒級 uses a two-digit full range, 0 to 99, and writes only the basic and detail
            ' arrays.
            If gudt項目Data(C_酒級).mintToTxtFlag = M_Lng_ON Then
                If CLng(txt酒級From.Text) = 0 And CLng(txt酒級To.Text) = 99 Then
                    gPara基本(C_酒級).blnWhereFlag = False
                    gPara基本明細(C_酒級).blnWhereFlag = False
                Else
                    gPara基本(C_酒級).blnWhereFlag = True
                    gPara基本明細(C_酒級).blnWhereFlag = True
                End If
                gPara基本(C_酒級).lngFrom = txt酒級From.Text
                gPara基本(C_酒級).lngTo = txt酒級To.Text
                gPara基本明細(C_酒級).lngFrom = txt酒級From.Text
                gPara基本明細(C_酒級).lngTo = txt酒級To.Text
            Else
                ' Single-value path: From fills both bounds in the basic and detail arrays.
                gPara基本(C_酒級).blnWhereFlag = True
                gPara基本(C_酒級).lngFrom = txt酒級From.Text
                gPara基本(C_酒級).lngTo = txt酒級From.Text
                gPara基本明細(C_酒級).blnWhereFlag = True
                gPara基本明細(C_酒級).lngFrom = txt酒級From.Text
                gPara基本明細(C_酒級).lngTo = txt酒級From.Text
            End If
        End If

        'レジ番号
        If gudt項目Data(C_レジ番号).mintFlag = M_Lng_ON Then
            If gudt項目Data(C_レジ番号).mintToTxtFlag = M_Lng_ON Then
                ' The register number goes to gPara基本 and gPara基本合計 only. The detail array's entry
                ' at this index is never written.
                If CLng(txtレジ番号From.Text) = 0 And CLng(txtレジ番号To.Text) = 9999 Then
                    ' For the register number, both written arrays are cleared together when the
                    ' pair is 0 and 9999.
                    gPara基本(C_レジ番号).blnWhereFlag = False
                    gPara基本合計(C_レジ番号).blnWhereFlag = False
                Else
                    gPara基本(C_レジ番号).blnWhereFlag = True
                    gPara基本合計(C_レジ番号).blnWhereFlag = True
                End If
                gPara基本(C_レジ番号).lngFrom = txtレジ番号From.Text
                gPara基本(C_レジ番号).lngTo = txtレジ番号To.Text
                gPara基本合計(C_レジ番号).lngFrom = txtレジ番号From.Text
                gPara基本合計(C_レジ番号).lngTo = txtレジ番号To.Text
            Else
                ' Single-value path: the From text fills both bounds in the basic and total
                ' arrays.
                gPara基本(C_レジ番号).blnWhereFlag = True
                gPara基本(C_レジ番号).lngFrom = txtレジ番号From.Text
                gPara基本(C_レジ番号).lngTo = txtレジ番号From.Text
                gPara基本合計(C_レジ番号).blnWhereFlag = True
                gPara基本合計(C_レジ番号).lngFrom = txtレジ番号From.Text
                gPara基本合計(C_レジ番号).lngTo = txtレジ番号From.Text
            End If
        End If

        '棚番号
        If gudt項目Data(C_棚番号).mintFlag = M_Lng_ON Then
            ' Shelf numbers take the eight-digit range 0 to 99999999 as their full range and use
            ' only the basic and detail arrays.
            If gudt項目Data(C_棚番号).mintToTxtFlag = M_Lng_ON Then
                If CLng(txt棚番号From.Text) = 0 And CLng(txt棚番号To.Text) = 99999999 Then
                    gPara基本(C_棚番号).blnWhereFlag = False
                    gPara基本明細(C_棚番号).blnWhereFlag = False
                Else
                    gPara基本(C_棚番号).blnWhereFlag = True
                    gPara基本明細(C_棚番号).blnWhereFlag = True
                End If
                gPara基本(C_棚番号).lngFrom = txt棚番号From.Text
                gPara基本(C_棚番号).lngTo = txt棚番号To.Text
                gPara基本明細(C_棚番号).lngFrom = txt棚番号From.Text
                gPara基本明細(C_棚番号).lngTo = txt棚番号To.Text
            Else
                ' With no To box, the shelf From text becomes both bounds.
                gPara基本(C_棚番号).blnWhereFlag = True
                gPara基本(C_棚番号).lngFrom = txt棚番号From.Text
                gPara基本(C_棚番号).lngTo = txt棚番号From.Text
                gPara基本明細(C_棚番号).blnWhereFlag = True
                gPara基本明細(C_棚番号).lngFrom = txt棚番号From.Text
                gPara基本明細(C_棚番号).lngTo = txt棚番号From.Text
            End If
        End If

        '端末番号
        If gudt項目Data(C_端末番号).mintFlag = M_Lng_ON Then
            ' Terminal numbers use 0 to 9999 with the basic and detail arrays. This matches the
            ' category items rather than the register number, which uses basic and total.
            If gudt項目Data(C_端末番号).mintToTxtFlag = M_Lng_ON Then
                If CLng(txt端末番号From.Text) = 0 And CLng(txt端末番号To.Text) = 9999 Then
                    gPara基本(C_端末番号).blnWhereFlag = False
                    gPara基本明細(C_端末番号).blnWhereFlag = False
                Else
                    gPara基本(C_端末番号).blnWhereFlag = True
                    gPara基本明細(C_端末番号).blnWhereFlag = True
                End If
                ' The bounds are copied on both outcomes, so a cleared entry still holds the typed
                ' range.
                gPara基本(C_端末番号).lngFrom = txt端末番号From.Text
                gPara基本(C_端末番号).lngTo = txt端末番号To.Text
                gPara基本明細(C_端末番号).lngFrom = txt端末番号From.Text
                gPara基本明細(C_端末番号).lngTo = txt端末番号To.Text
            Else
                gPara基本(C_端末番号).blnWhereFlag = True
                gPara基本(C_端末番号).lngFrom = txt端末番号From.Text
                gPara基本(C_端末番号).lngTo = txt端末番号From.Text
                gPara基本明細(C_端末番号).blnWhereFlag = True
                gPara基本明細(C_端末番号).lngFrom = txt端末番号From.Text
                gPara基本明細(C_端末番号).lngTo = txt端末番号From.Text
            End If
        End If

        '区分
        If gudt項目Data(C_区分).mintFlag = M_Lng_ON Then
            If gudt項目Data(C_区分).mintToTxtFlag = M_Lng_ON Then
                ' From here through the dummy items, only gPara基本 is written. The total and detail
                ' entries at these indexes keep their earlier values.
                If CLng(txt区分From.Text) = 0 And CLng(txt区分To.Text) = 99 Then
                    ' Worked example: From 00 and To 99 convert to 0 and 99, so the filter is
                    ' cleared for the basic entry.
                    gPara基本(C_区分).blnWhereFlag = False
                Else
                    gPara基本(C_区分).blnWhereFlag = True
                End If
                gPara基本(C_区分).lngFrom = txt区分From.Text
                gPara基本(C_区分).lngTo = txt区分To.Text
            Else
                ' Single-value path: From fills both bounds of the basic entry only.
                gPara基本(C_区分).blnWhereFlag = True
                gPara基本(C_区分).lngFrom = txt区分From.Text
                gPara基本(C_区分).lngTo = txt区分From.Text
            End If
        End If

        '振替区分
        If gudt項目Data(C_振替区分).mintFlag = M_Lng_ON Then
            ' 振替区分 mirrors 区分, with the same 0 to 99 full range.
            If gudt項目Data(C_振替区分).mintToTxtFlag = M_Lng_ON Then
                If CLng(txt振替区分From.Text) = 0 And CLng(txt振替区分To.Text) = 99 Then
                    gPara基本(C_振替区分).blnWhereFlag = False
                Else
                    gPara基本(C_振替区分).blnWhereFlag = True
                End If
                ' The bounds are stored in the basic array whatever the flag became.
                gPara基本(C_振替区分).lngFrom = txt振替区分From.Text
                gPara基本(C_振替区分).lngTo = txt振替区分To.Text
            Else
                gPara基本(C_振替区分).blnWhereFlag = True
                gPara基本(C_振替区分).lngFrom = txt振替区分From.Text
                gPara基本(C_振替区分).lngTo = txt振替区分From.Text
            End If
        End If

        '伝票番号
        If gudt項目Data(C_伝票番号).mintFlag = M_Lng_ON Then
            If gudt項目Data(C_伝票番号).mintToTxtFlag = M_Lng_ON Then
                ' The slip number counts 0 to 99999999 as the full range, and only that exact pair
                ' turns the filter off.
                If CLng(txt伝票番号From.Text) = 0 And CLng(txt伝票番号To.Text) = 99999999 Then
                    gPara基本(C_伝票番号).blnWhereFlag = False
                Else
                    gPara基本(C_伝票番号).blnWhereFlag = True
                End If
                ' The slip number bounds are copied as typed on both outcomes of the test.
                gPara基本(C_伝票番号).lngFrom = txt伝票番号From.Text
                gPara基本(C_伝票番号).lngTo = txt伝票番号To.Text
            Else
                ' With no To box, the From text becomes both bounds.
                gPara基本(C_伝票番号).blnWhereFlag = True
                gPara基本(C_伝票番号).lngFrom = txt伝票番号From.Text
                gPara基本(C_伝票番号).lngTo = txt伝票番号From.Text
            End If
        End If

        '特売
        If gudt項目Data(C_特売).mintFlag = M_Lng_ON Then
            If gudt項目Data(C_特売).mintToTxtFlag = M_Lng_ON Then
                ' 特売 takes 0 to 9 as its full range. Any narrower pair, such as 0 to 8, keeps the
                ' filter on.
                If CLng(txt特売From.Text) = 0 And CLng(txt特売To.Text) = 9 Then
                    gPara基本(C_特売).blnWhereFlag = False
                Else
                    gPara基本(C_特売).blnWhereFlag = True
                End If
                ' The bounds are stored as typed, so a cleared entry still shows 0 to 9 when the
                ' full range was entered.
                gPara基本(C_特売).lngFrom = txt特売From.Text
                gPara基本(C_特売).lngTo = txt特売To.Text
            Else
                ' Single-value path: From fills both bounds of the basic entry.
                gPara基本(C_特売).blnWhereFlag = True
                gPara基本(C_特売).lngFrom = txt特売From.Text
                gPara基本(C_特売).lngTo = txt特売From.Text
            End If
        End If

        '委託
        If gudt項目Data(C_委託).mintFlag = M_Lng_ON Then
            If gudt項目Data(C_委託).mintToTxtFlag = M_Lng_ON Then
                ' 委託 has no full-range check, so an active item always filters, even when its
                ' boxes hold the widest values. The same is true for 年月, the slip, arrival and
                ' order dates, and the dummy items.
                gPara基本(C_委託).blnWhereFlag = True
                ' Both boxes are copied as typed and no CLng runs for this item, so the text is
                ' not tested for a number here.
                gPara基本(C_委託).lngFrom = txt委託From.Text
                gPara基本(C_委託).lngTo = txt委託To.Text
            Else
                ' With no To box, the From text becomes both bounds.
                gPara基本(C_委託).blnWhereFlag = True
                gPara基本(C_委託).lngFrom = txt委託From.Text
                gPara基本(C_委託).lngTo = txt委託From.Text
            End If
        End If

        '移動先店舗
        If gudt項目Data(C_移動先店舗).mintFlag = M_Lng_ON Then
            If gudt項目Data(C_移動先店舗).mintToTxtFlag = M_Lng_ON Then
                ' This uses the same 0 to 99999 full range as the store item, but it is written
                ' only to gPara基本.
                If CLng(txt移動先店舗From.Text) = 0 And CLng(txt移動先店舗To.Text) = 99999 Then
                    ' The same pair as for stores applies: 0 with 99999 clears the flag, and 0
                    ' with 99998 keeps it.
                    gPara基本(C_移動先店舗).blnWhereFlag = False
                Else
                    gPara基本(C_移動先店舗).blnWhereFlag = True
                End If
                gPara基本(C_移動先店舗).lngFrom = txt移動先店舗From.Text
                gPara基本(C_移動先店舗).lngTo = txt移動先店舗To.Text
            Else
                ' Single-value path: From fills both bounds of the basic entry.
                gPara基本(C_移動先店舗).blnWhereFlag = True
                gPara基本(C_移動先店舗).lngFrom = txt移動先店舗From.Text
                gPara基本(C_移動先店舗).lngTo = txt移動先店舗From.Text
            End If
        End If

        '年月
        If gudt項目Data(C_年月).mintFlag = M_Lng_ON Then
            If gudt項目Data(C_年月).mintToTxtFlag = M_Lng_ON Then
                gPara基本(C_年月).blnWhereFlag = True
                ' Year-month strips slashes the same way the date items do, and it always filters
                ' when active.
                gPara基本(C_年月).lngFrom = Replace(txt年月From.Text, "/", "")
                ' The To text is stripped and stored without being compared to From.
                gPara基本(C_年月).lngTo = Replace(txt年月To.Text, "/", "")
            Else
                ' With no To box, the stripped From text fills both bounds.
                gPara基本(C_年月).blnWhereFlag = True
                gPara基本(C_年月).lngFrom = Replace(txt年月From.Text, "/", "")
                gPara基本(C_年月).lngTo = Replace(txt年月From.Text, "/", "")
            End If
        End If

        '伝票日付
        If gudt項目Data(C_伝票日付).mintFlag = M_Lng_ON Then
            ' The slip date mirrors the year-month block: slashes are removed, the flag is set
            ' whenever the item is active, and only the basic array is written.
            If gudt項目Data(C_伝票日付).mintToTxtFlag = M_Lng_ON Then
                gPara基本(C_伝票日付).blnWhereFlag = True
                gPara基本(C_伝票日付).lngFrom = Replace(txt伝票日付From.Text, "/", "")
                gPara基本(C_伝票日付).lngTo = Replace(txt伝票日付To.Text, "/", "")
            Else
                gPara基本(C_伝票日付).blnWhereFlag = True
                gPara基本(C_伝票日付).lngFrom = Replace(txt伝票日付From.Text, "/", "")
                gPara基本(C_伝票日付).lngTo = Replace(txt伝票日付From.Text, "/", "")
            End If
        End If

        '入荷日付
        If gudt項目Data(C_入荷日付).mintFlag = M_Lng_ON Then
            ' The arrival date follows the same pattern: slashes are stripped, the filter is set
            ' whenever the item is active, and only the basic array is written.
            If gudt項目Data(C_入荷日付).mintToTxtFlag = M_Lng_ON Then
                gPara基本(C_入荷日付).blnWhereFlag = True
                gPara基本(C_入荷日付).lngFrom = Replace(txt入荷日付From.Text, "/", "")
                gPara基本(C_入荷日付).lngTo = Replace(txt入荷日付To.Text, "/", "")
            Else
                gPara基本(C_入荷日付).blnWhereFlag = True
                gPara基本(C_入荷日付).lngFrom = Replace(txt入荷日付From.Text, "/", "")
                gPara基本(C_入荷日付).lngTo = Replace(txt入荷日付From.Text, "/", "")
            End If
        End If

        '発注日付
        If gudt項目Data(C_発注日付).mintFlag = M_Lng_ON Then
            ' The order date is handled the same way as the slip and arrival dates.
            If gudt項目Data(C_発注日付).mintToTxtFlag = M_Lng_ON Then
                gPara基本(C_発注日付).blnWhereFlag = True
                gPara基本(C_発注日付).lngFrom = Replace(txt発注日付From.Text, "/", "")
                gPara基本(C_発注日付).lngTo = Replace(txt発注日付To.Text, "/", "")
            Else
                gPara基本(C_発注日付).blnWhereFlag = True
                gPara基本(C_発注日付).lngFrom = Replace(txt発注日付From.Text, "/", "")
                gPara基本(C_発注日付).lngTo = Replace(txt発注日付From.Text, "/", "")
            End If
        End If

        'ダミー1
        If gudt項目Data(C_ダミー1).mintFlag = M_Lng_ON Then
            ' The dummy text is passed straight through without CLng, so no numeric conversion
            ' happens at this point for these items.
            If gudt項目Data(C_ダミー1).mintToTxtFlag = M_Lng_ON Then
                gPara基本(C_ダミー1).blnWhereFlag = True
                gPara基本(C_ダミー1).lngFrom = txtダミー1From.Text
                gPara基本(C_ダミー1).lngTo = txtダミー1To.Text
            Else
                ' Single-value path: the dummy From text fills both bounds unchanged.
                gPara基本(C_ダミー1).blnWhereFlag = True
                gPara基本(C_ダミー1).lngFrom = txtダミー1From.Text
                gPara基本(C_ダミー1).lngTo = txtダミー1From.Text
            End If
        End If

        'ダミー2
        If gudt項目Data(C_ダミー2).mintFlag = M_Lng_ON Then
            ' ダミー2 repeats the ダミー1 block, reading its own boxes and writing its own index.
            If gudt項目Data(C_ダミー2).mintToTxtFlag = M_Lng_ON Then
                gPara基本(C_ダミー2).blnWhereFlag = True
                gPara基本(C_ダミー2).lngFrom = txtダミー2From.Text
                gPara基本(C_ダミー2).lngTo = txtダミー2To.Text
            Else
                gPara基本(C_ダミー2).blnWhereFlag = True
                gPara基本(C_ダミー2).lngFrom = txtダミー2From.Text
                gPara基本(C_ダミー2).lngTo = txtダミー2From.Text
            End If
        End If

        'ダミー3
        If gudt項目Data(C_ダミー3).mintFlag = M_Lng_ON Then
            ' ダミー3 repeats the same pattern. It is the last block, and nothing after it touches
            ' the arrays.
            If gudt項目Data(C_ダミー3).mintToTxtFlag = M_Lng_ON Then
                gPara基本(C_ダミー3).blnWhereFlag = True
                gPara基本(C_ダミー3).lngFrom = txtダミー3From.Text
                gPara基本(C_ダミー3).lngTo = txtダミー3To.Text
            Else
                gPara基本(C_ダミー3).blnWhereFlag = True
                gPara基本(C_ダミー3).lngFrom = txtダミー3From.Text
                gPara基本(C_ダミー3).lngTo = txtダミー3From.Text
            End If
        End If

    End Sub

End Class
