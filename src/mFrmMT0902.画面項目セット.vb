Partial Public Class mFrmMT0902
    Inherits Form

    '========================================================================================
    'Entry      :   None
    'Function   :   画面初期値セット処理
    'Comment    :   なし
    '========================================================================================
    Private Sub sub画面項目セット処理()
        ' Lays out every filter criterion from gudt項目Data and every option group from
        ' gudtラジオボタン項目Data. Entry 0 of gudt項目Data is not a criterion: only its mstrMemo1 is read,
        ' trimmed of trailing spaces, as the header title. That is why the criterion loop starts
        ' at 1. The routine mostly switches controls on and seldom off. A criterion or group whose
        ' flag is off is never reset, so it stays in the state the designer or an earlier call
        ' left it in.
        Dim lngCount As Integer

        'ヘッダータイトルセット
        gHeaderTitle = RTrim(gudt項目Data(0).mstrMemo1)
        ' The "/" here is floating-point division, and the result is converted to the Integer
        ' counter with halves rounded to the even number. A value of 60 gives criteria 1 to 30,
        ' which are exactly the cases below. A value of 61 gives 30.5, which rounds to 30. Any
        ' index past 30 matches no case and does nothing. Every index the loop reaches must exist
        ' in gudt項目Data, or reading that entry throws.
        For lngCount = 1 To mintMax_項目 / 2

            ' Each case number is fixed to one set of controls, named in the case comment. Moving
            ' a criterion to another index in the settings means moving its case too, because the
            ' control names are hard-coded per case.
            Select Case lngCount
                ' Select Case runs only the first case whose constant equals lngCount. Two C_
                ' constants with the same value would therefore leave the later criterion
                ' unreachable. A constant above mintMax_項目 / 2 is never reached by the loop at
                ' all.
                Case C_日付 '日付
                    ' Any mintFlag other than M_Lng_ON skips the whole criterion. Its controls are
                    ' neither positioned nor shown, keep their prior state, and get no tab index
                    ' from the settings.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    ' Horizontal layout, repeated in every case. The caption sits at mintPosX, the
                    ' From box at +C_Left_A, the range label at +C_Left_B and the To box at
                    ' +C_Left_C. The two combos sit at +C_Left_E and +C_Left_F. For example, with
                    ' mintPosX 100 and C_Left_A 80, the From box lands at 180. Moving a whole
                    ' criterion only needs its mintPosX and mintPosY changed in the settings.
                    lbl日付.Left = gudt項目Data(lngCount).mintPosX
                    ' All horizontal offsets are added to the same mintPosX. The left-to-right
                    ' order of the From box, range label and To box therefore follows the order of
                    ' C_Left_A, C_Left_B and C_Left_C. Changing one of those constants moves that
                    ' control on every criterion at once.
                    txt日付From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl日付から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt日付To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    ' The caption, both text boxes, the range label and both combos share the row
                    ' mintPosY + C_Top_A. The name labels and the note share the row mintPosY +
                    ' C_Top_B.
                    lbl日付.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    ' Every criterion adds the same C_Top_A. Two criteria configured with an equal
                    ' mintPosY land on one row, and only their mintPosX values keep them apart.
                    txt日付From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl日付から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt日付To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    ' NmFrom and the note label get the same position, mintPosX + C_Left_A on row
                    ' C_Top_B. That is why showing the note has to hide the name labels.
                    lbl日付NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    ' NmTo is placed at C_Left_C, the same offset as the To box, so it lines up
                    ' under its box just as NmFrom lines up under the From box.
                    lbl日付NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl日付Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl日付NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl日付NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl日付Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    ' The combos share the text-box row but take their own offsets, C_Left_E and
                    ' C_Left_F. Their horizontal place does not depend on the range label or the
                    ' To box.
                    cbo日付From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo日付To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo日付From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo日付To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        ' With no preset store, the value of gintIni処理店舗 tested just above is
                        ' 99999. In that case mTxtBox becomes the From box of the criterion
                        ' configured with tab index 1. If no criterion carries that index, mTxtBox
                        ' keeps its earlier value. If several do, the one with the highest case
                        ' number wins, because each later case overwrites it. The same test is
                        ' repeated in every case, so every criterion can be the one chosen.
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' The KeyDown handler uses mTxtBox as an anchor: PageUp focuses it,
                            ' and PageDown moves to the tab stop before it. A criterion whose
                            ' mintFlag is off never reaches this line, so it cannot become the
                            ' anchor even when its mintIndex is 1.
                            mTxtBox = txt日付From
                        End If
                    Else
                        ' With a preset store, the store boxes are disabled further down, so index
                        ' 3 is looked for instead. This passes over the store pair only when the
                        ' settings give the store criterion indexes 1 and 2.
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            ' Example: a store is preset, the store criterion has index 1 and the
                            ' date criterion has index 3. The date From box becomes mTxtBox, so
                            ' PageUp lands on the first editable criterion and not on the disabled
                            ' store box.
                            mTxtBox = txt日付From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt日付From.TabIndex = gudt項目Data(lngCount).mintIndex
                    ' The From box takes mintIndex and the To box mintIndex + 1. Two criteria
                    ' whose indexes differ by 1 therefore share a tab index, so configured indexes
                    ' need a step of at least 2, for example 1, 3, 5. mintTabStop is converted to
                    ' Boolean: 0 gives False and any other value gives True. From and To share
                    ' that one setting.
                    txt日付From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Worked example: a mintIndex of 5 gives the From box 5 and the To box 6, so
                    ' the next criterion's mintIndex should be 7.
                    txt日付To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' The To box gets a tab stop even when the range flag leaves it hidden.
                    ' SelectNextControl, which the Up and Down keys call, only selects controls
                    ' that can take focus, so a hidden or disabled To box is passed over.
                    txt日付To.TabStop = gudt項目Data(lngCount).mintTabStop

                    ' The caption text comes from the settings, so the case comment is the only
                    ' fixed name for this criterion.
                    lbl日付.Text = gudt項目Data(lngCount).mstrName

                    ' Once a criterion is on, the From side is always shown: caption, name label,
                    ' From box and From combo. Only the To side depends on mintToTxtFlag.
                    lbl日付.Visible = True
                    ' Showing NmFrom here is provisional. The note block further down hides it
                    ' again when mintNoteFlag is on.
                    lbl日付NmFrom.Visible = True
                    txt日付From.Visible = True
                    cbo日付From.Visible = True

                    ' Visible and Enabled are set separately. A control the designer left disabled
                    ' would stay unusable if only Visible were set.
                    lbl日付.Enabled = True
                    lbl日付NmFrom.Enabled = True
                    ' This enables the From box whatever state the designer gave it. Within this
                    ' routine, only the store case disables its boxes again afterwards.
                    txt日付From.Enabled = True
                    cbo日付From.Enabled = True

                    ' With the range flag off, the To box, its name label, its combo and the range
                    ' label are neither shown nor hidden here. They keep their prior state, though
                    ' the To box still received a tab index and a tab stop above.
                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        ' Example: with mintToTxtFlag on, the row shows caption, From box, range
                        ' label and To box. With it off, only caption and From box are switched
                        ' on, so the criterion reads as a single value unless an earlier state
                        ' left the To side showing.
                        lbl日付NmTo.Visible = True
                        lbl日付から.Visible = True
                        txt日付To.Visible = True
                        cbo日付To.Visible = True
                        lbl日付NmTo.Enabled = True
                        lbl日付から.Enabled = True
                        txt日付To.Enabled = True
                        cbo日付To.Enabled = True
                    End If

                    ' A note replaces both name labels. NmFrom was switched on just above and NmTo
                    ' perhaps in the range block, so this block must come after both to turn them
                    ' off again. NmFrom, NmTo and the note share one row, and NmFrom and the note
                    ' share one spot, so without this they would overlap.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl日付Note.Visible = True
                        lbl日付Note.Enabled = True
                        ' The note text is field 11 of a definition line that was split on commas.
                        ' A note cannot hold a comma, because one would shift this and every later
                        ' field.
                        lbl日付Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl日付NmFrom.Visible = False
                        lbl日付NmFrom.Enabled = False
                        lbl日付NmTo.Visible = False
                        lbl日付NmTo.Enabled = False
                    End If

                    ' From and To get their limits from one setting, so both ends of a range
                    ' always share the same length limit. No default text is written for the date
                    ' range, so its boxes keep whatever text they already hold.
                    txt日付From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    ' NnsMaxByte is set before MaxLength. Each value is written to both boxes, so
                    ' the two ends of the range cannot get different limits from the settings.
                    txt日付To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    ' MaxLength receives the same number as NnsMaxByte, so one setting feeds both
                    ' limits.
                    txt日付From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' TextBox.MaxLength rejects a negative value with ArgumentOutOfRangeException.
                    ' A negative mintNnsMaxByte therefore stops the routine here, and the
                    ' remaining criteria and the option groups stay unset.
                    txt日付To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' Like every case, this one reads only its own entry of gudt項目Data. The time
                ' criterion can be switched on, moved or given a note without touching the date
                ' criterion.
                Case C_時間 '時間
                    ' The time criterion follows the same layout, tab, visibility and note rules
                    ' as the date criterion.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl時間.Left = gudt項目Data(lngCount).mintPosX
                    txt時間From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl時間から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt時間To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    ' Example: the date criterion has mintPosY 0 and the time criterion mintPosY
                    ' 30. The time row then sits 30 pixels below the date row, because both add
                    ' the same C_Top_A.
                    lbl時間.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt時間From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl時間から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt時間To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl時間NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl時間NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl時間Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl時間NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl時間NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl時間Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo時間From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo時間To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo時間From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo時間To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' If the date and time criteria were both configured with index 1,
                            ' only one can keep mTxtBox. Giving index 1 to exactly one criterion
                            ' keeps PageUp predictable.
                            mTxtBox = txt時間From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt時間From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt時間From.TabIndex = gudt項目Data(lngCount).mintIndex
                    ' mintTabStop 0 takes the time pair out of the Tab order. They can still be
                    ' clicked or reached with PageUp if chosen as mTxtBox.
                    txt時間From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' As with every criterion, the To box takes the index right after the From
                    ' box.
                    txt時間To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    txt時間To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl時間.Text = gudt項目Data(lngCount).mstrName

                    lbl時間.Visible = True
                    lbl時間NmFrom.Visible = True
                    txt時間From.Visible = True
                    cbo時間From.Visible = True

                    lbl時間.Enabled = True
                    lbl時間NmFrom.Enabled = True
                    txt時間From.Enabled = True
                    cbo時間From.Enabled = True

                    ' Same range rule: the To side is only ever switched on here, never off.
                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        ' With mintToTxtFlag off, the time range shows a single From box. The To
                        ' box keeps whatever text it had, since this case writes no text.
                        lbl時間NmTo.Visible = True
                        txt時間To.Visible = True
                        cbo時間To.Visible = True
                        lbl時間から.Visible = True
                        lbl時間NmTo.Enabled = True
                        lbl時間から.Enabled = True
                        txt時間To.Enabled = True
                        cbo時間To.Enabled = True
                    End If

                    ' The note again takes the name labels' spot and turns them off after they
                    ' were turned on.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl時間Note.Visible = True
                        lbl時間Note.Enabled = True
                        ' The note is shown at the NmFrom spot, mintPosX + C_Left_A, so a long
                        ' note can run under the To side of the row as well.
                        lbl時間Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl時間NmFrom.Visible = False
                        lbl時間NmFrom.Enabled = False
                        lbl時間NmTo.Visible = False
                        lbl時間NmTo.Enabled = False
                    End If

                    ' No default text is written for the time range either, so its boxes keep
                    ' their prior text.
                    txt時間From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt時間To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt時間From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' Both boxes get the same length limit. A From value of full length fits the
                    ' To box too.
                    txt時間To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte


                ' The order in this case matters. The general show and enable steps run first,
                ' then the preset-store block disables the boxes, and finally the store number or
                ' defaults are written and the To side is hidden.
                Case C_店舗 '店舗
                    ' The store criterion is the only one whose handling depends on gintIni処理店舗
                    ' beyond choosing mTxtBox.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl店舗.Left = gudt項目Data(lngCount).mintPosX
                    txt店舗From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl店舗から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt店舗To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl店舗.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt店舗From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl店舗から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt店舗To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl店舗NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl店舗NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl店舗Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl店舗NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl店舗NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl店舗Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo店舗From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo店舗To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo店舗From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo店舗To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' With no preset store and the store criterion at index 1, the store
                            ' From box becomes mTxtBox, and PageUp opens on an editable store
                            ' range.
                            mTxtBox = txt店舗From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            ' With a preset store, this box becomes mTxtBox only if the store
                            ' criterion itself has index 3. It is disabled below, so the KeyDown
                            ' handler's Enabled test sends PageUp to the next tab stop after it.
                            mTxtBox = txt店舗From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt店舗From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt店舗From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' When a store is preset, the To box still gets its tab index here, then is
                    ' disabled and hidden below.
                    txt店舗To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' A disabled control cannot take focus, so with a preset store the True tab
                    ' stop set here has no effect on Tab or arrow-key movement.
                    txt店舗To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl店舗.Text = gudt項目Data(lngCount).mstrName

                    lbl店舗.Visible = True
                    lbl店舗NmFrom.Visible = True
                    txt店舗From.Visible = True
                    cbo店舗From.Visible = True

                    lbl店舗.Enabled = True
                    lbl店舗NmFrom.Enabled = True
                    txt店舗From.Enabled = True
                    ' cbo店舗From is enabled here in both modes. The preset branch later only hides
                    ' it and never disables it.
                    cbo店舗From.Enabled = True

                    ' This block may show the To side only for the store block further down to
                    ' hide it again when a store is preset. The later block decides.
                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl店舗NmTo.Visible = True
                        lbl店舗から.Visible = True
                        txt店舗To.Visible = True
                        cbo店舗To.Visible = True
                        lbl店舗NmTo.Enabled = True
                        lbl店舗から.Enabled = True
                        txt店舗To.Enabled = True
                        ' In preset mode these four To-side controls are made visible here and
                        ' hidden again a few steps later. Only the final state is what the user
                        ' sees after the form is drawn.
                        cbo店舗To.Enabled = True
                    End If

                    ' With a preset store and a note both on, NmFrom and NmTo end up hidden, and
                    ' the note shows under the disabled From box.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl店舗Note.Visible = True
                        lbl店舗Note.Enabled = True
                        ' The note is placed under the From box. In preset mode it is the only
                        ' text below the disabled store number.
                        lbl店舗Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl店舗NmFrom.Visible = False
                        lbl店舗NmFrom.Enabled = False
                        lbl店舗NmTo.Visible = False
                        lbl店舗NmTo.Enabled = False
                    End If

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 <> 99999 Then
                        ' This must stay after the From-side and range-flag blocks, which enabled
                        ' both store boxes a few lines earlier. Placed before them, it would be
                        ' undone and the preset store could be edited. Only the two text boxes are
                        ' disabled. The caption, the name labels and the combos keep the Enabled
                        ' state set above.
                        txt店舗From.Enabled = False
                        ' Example: gintIni処理店舗 is 12, so both store boxes become read-only. The
                        ' range can then only ever be store 12 to store 12.
                        txt店舗To.Enabled = False
                    End If
                    '2004/09/01 add　終了


                    '[2005.02.14]Start------------------------------------------------
                    '店舗初期値対応
                    If gintIni処理店舗 = 99999 Then
                        ' With no preset store, the range opens on the stored defaults,
                        ' mlngInitFrom and mlngInitTo. The same two values are written even when
                        ' the To side stays hidden, so a hidden To box still carries mlngInitTo.
                        txt店舗From.Text = gudt項目Data(lngCount).mlngInitFrom
                        ' The Long defaults are turned into text by implicit conversion. A default
                        ' of 0 shows "0" and not an empty box, and a default of 999 shows "999".
                        txt店舗To.Text = gudt項目Data(lngCount).mlngInitTo
                    Else
                        ' When a store is preset, that one store number goes into both From and
                        ' To, so the range covers that single store. The value is written to Text
                        ' by implicit conversion to its string form. Any stored default for the
                        ' store range is ignored in this branch.
                        txt店舗From.Text = gintIni処理店舗
                        ' Example: a preset store of 12 writes "12" into both boxes. There is no
                        ' zero-padding, unlike the "00000" format used for the staff number in the
                        ' header.
                        txt店舗To.Text = gintIni処理店舗
                        ' Hides the To side, the range label and both combos. This has to follow
                        ' the mintToTxtFlag block, which may have just made them visible. They are
                        ' only made invisible, so their Enabled state stays True. The From box
                        ' stays visible but disabled and shows the preset store. Its name label
                        ' stays as the note branch left it.
                        lbl店舗NmTo.Visible = False
                        lbl店舗から.Visible = False
                        txt店舗To.Visible = False
                        cbo店舗To.Visible = False
                        ' Only the preset branch hides cbo店舗From. With no preset store it stays
                        ' visible as set above.
                        cbo店舗From.Visible = False
                    End If
                    '[2005.02.14]End--------------------------------------------------

                    txt店舗From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    ' The store limits are applied after the text is written, so they come last
                    ' whichever branch filled the boxes.
                    txt店舗To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt店舗From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' The limits are applied after the preset store number was written. A preset
                    ' number longer than mintNnsMaxByte stays in the box as written.
                    txt店舗To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' This case has no preset-store logic apart from choosing mTxtBox, so its boxes
                ' stay editable in both modes.
                Case C_大分 '大分類
                    ' From here on, most criteria write their stored defaults into both boxes.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl大分類.Left = gudt項目Data(lngCount).mintPosX
                    txt大分類From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl大分類から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt大分類To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl大分類.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt大分類From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl大分類から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt大分類To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl大分類NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl大分類NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl大分類Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl大分類NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl大分類NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl大分類Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo大分類From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo大分類To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo大分類From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo大分類To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' Example: with no preset store, only this criterion at index 1 and
                            ' the store criterion at index 3, the large-category From box becomes
                            ' mTxtBox.
                            mTxtBox = txt大分類From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt大分類From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt大分類From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt大分類From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' To index = mintIndex + 1, the same pairing as every other criterion.
                    txt大分類To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: the large category at index 3 takes 3 and 4, so a criterion placed
                    ' after it should start at 5.
                    txt大分類To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl大分類.Text = gudt項目Data(lngCount).mstrName

                    lbl大分類.Visible = True
                    lbl大分類NmFrom.Visible = True
                    txt大分類From.Visible = True
                    cbo大分類From.Visible = True

                    lbl大分類.Enabled = True
                    lbl大分類NmFrom.Enabled = True
                    txt大分類From.Enabled = True
                    cbo大分類From.Enabled = True

                    ' The To side of the large-category range appears only with the range flag on.
                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl大分類NmTo.Visible = True
                        lbl大分類から.Visible = True
                        txt大分類To.Visible = True
                        cbo大分類To.Visible = True
                        lbl大分類NmTo.Enabled = True
                        lbl大分類から.Enabled = True
                        txt大分類To.Enabled = True
                        ' The range label is enabled together with the To box. When the range flag
                        ' is off, the label keeps its designer state.
                        cbo大分類To.Enabled = True
                    End If

                    ' The note replaces the name labels the same way as in the cases above.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl大分類Note.Visible = True
                        lbl大分類Note.Enabled = True
                        lbl大分類Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl大分類NmFrom.Visible = False
                        lbl大分類NmFrom.Enabled = False
                        lbl大分類NmTo.Visible = False
                        lbl大分類NmTo.Enabled = False
                    End If

                    ' The stored defaults go into both boxes even when the To side stays hidden,
                    ' so a hidden To box still holds mlngInitTo.
                    txt大分類From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' A default of 0 writes "0" into the To box, so an empty To box after this
                    ' routine can only come from a criterion that writes no text.
                    txt大分類To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt大分類From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt大分類To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    ' MaxLength and NnsMaxByte come from one setting here too.
                    txt大分類From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' A limit smaller than the length of the default text does not shorten text
                    ' already written to the box. MaxLength only governs what is typed afterwards.
                    txt大分類To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' The category rows use the same offsets as every other criterion, so placing them
                ' next to the large category only needs the right mintPosX and mintPosY in the
                ' settings.
                Case C_分類 '分類
                    ' The category criterion follows the large-category one step for step,
                    ' including the default text.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl分類.Left = gudt項目Data(lngCount).mintPosX
                    txt分類From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl分類から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt分類To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl分類.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt分類From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl分類から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt分類To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl分類NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl分類NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl分類Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl分類NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl分類NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl分類Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo分類From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo分類To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo分類From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo分類To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' mTxtBox is overwritten here, not checked first, so the loop keeps
                            ' only the last matching assignment.
                            mTxtBox = txt分類From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt分類From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt分類From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt分類From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' The To index is again mintIndex + 1, so the next criterion's index needs a
                    ' gap of 2.
                    txt分類To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: the category at index 7 takes 7 and 8 for From and To.
                    txt分類To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl分類.Text = gudt項目Data(lngCount).mstrName

                    lbl分類.Visible = True
                    lbl分類NmFrom.Visible = True
                    txt分類From.Visible = True
                    cbo分類From.Visible = True

                    lbl分類.Enabled = True
                    lbl分類NmFrom.Enabled = True
                    txt分類From.Enabled = True
                    cbo分類From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl分類NmTo.Visible = True
                        lbl分類から.Visible = True
                        txt分類To.Visible = True
                        cbo分類To.Visible = True
                        lbl分類NmTo.Enabled = True
                        lbl分類から.Enabled = True
                        txt分類To.Enabled = True
                        ' With the range flag on, the To combo and range label are enabled along
                        ' with the To box, so the category range becomes fully editable on both
                        ' ends.
                        cbo分類To.Enabled = True
                    End If

                    ' The note hides both name labels after they were shown.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl分類Note.Visible = True
                        lbl分類Note.Enabled = True
                        lbl分類Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl分類NmFrom.Visible = False
                        lbl分類NmFrom.Enabled = False
                        lbl分類NmTo.Visible = False
                        lbl分類NmTo.Enabled = False
                    End If

                    ' The defaults are written whether or not the range flag showed the To box.
                    txt分類From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' The defaults are written after the note block. A note flag has no effect on
                    ' the initial range values.
                    txt分類To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt分類From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt分類To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt分類From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt分類To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' The department criterion reads its own entry and, like the others, is skipped
                ' entirely when its mintFlag is off.
                Case C_部門 '部門
                    ' The department criterion follows the same pattern as the category ones.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl部門.Left = gudt項目Data(lngCount).mintPosX
                    txt部門From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl部門から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt部門To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl部門.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt部門From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl部門から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt部門To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl部門NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl部門NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl部門Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl部門NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl部門NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl部門Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo部門From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo部門To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo部門From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo部門To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' A department criterion at index 1 wins mTxtBox only if no later case
                            ' also has index 1.
                            mTxtBox = txt部門From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt部門From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt部門From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt部門From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index, From then To.
                    txt部門To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' The To box of the department range shares mintTabStop with its From box.
                    ' Both ends enter or leave the Tab order together.
                    txt部門To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl部門.Text = gudt項目Data(lngCount).mstrName

                    lbl部門.Visible = True
                    lbl部門NmFrom.Visible = True
                    txt部門From.Visible = True
                    cbo部門From.Visible = True

                    lbl部門.Enabled = True
                    lbl部門NmFrom.Enabled = True
                    txt部門From.Enabled = True
                    cbo部門From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl部門NmTo.Visible = True
                        lbl部門から.Visible = True
                        txt部門To.Visible = True
                        cbo部門To.Visible = True
                        lbl部門NmTo.Enabled = True
                        lbl部門から.Enabled = True
                        txt部門To.Enabled = True
                        ' The To combo is enabled and shown only in this branch. With the range
                        ' flag off, a department To combo left visible by an earlier call stays
                        ' visible.
                        cbo部門To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl部門Note.Visible = True
                        lbl部門Note.Enabled = True
                        lbl部門Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl部門NmFrom.Visible = False
                        lbl部門NmFrom.Enabled = False
                        lbl部門NmTo.Visible = False
                        lbl部門NmTo.Enabled = False
                    End If

                    ' The defaults go into both boxes regardless of the range flag.
                    txt部門From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' Example: the defaults 100 and 199 put "100" and "199" in the department
                    ' boxes.
                    txt部門To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt部門From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt部門To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt部門From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt部門To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' The supplier case keeps the general order: position, anchor, tab index,
                ' visibility, note, then text and limits.
                Case C_仕入 '仕入
                    ' The supplier criterion follows the same pattern, with defaults written.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl仕入.Left = gudt項目Data(lngCount).mintPosX
                    txt仕入From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl仕入から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt仕入To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl仕入.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt仕入From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl仕入から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt仕入To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl仕入NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl仕入NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl仕入Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl仕入NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl仕入NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl仕入Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo仕入From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo仕入To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo仕入From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo仕入To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' The supplier From box can be the PageUp target when the settings
                            ' give it index 1, or index 3 with a preset store.
                            mTxtBox = txt仕入From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt仕入From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt仕入From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt仕入From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt仕入To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: the supplier at index 9 takes tab indexes 9 and 10.
                    txt仕入To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl仕入.Text = gudt項目Data(lngCount).mstrName

                    lbl仕入.Visible = True
                    lbl仕入NmFrom.Visible = True
                    txt仕入From.Visible = True
                    cbo仕入From.Visible = True

                    lbl仕入.Enabled = True
                    lbl仕入NmFrom.Enabled = True
                    txt仕入From.Enabled = True
                    cbo仕入From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl仕入NmTo.Visible = True
                        lbl仕入から.Visible = True
                        txt仕入To.Visible = True
                        cbo仕入To.Visible = True
                        lbl仕入NmTo.Enabled = True
                        lbl仕入から.Enabled = True
                        txt仕入To.Enabled = True
                        ' Enabling the supplier To side here does not touch the From side, which
                        ' was enabled unconditionally above.
                        cbo仕入To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl仕入Note.Visible = True
                        lbl仕入Note.Enabled = True
                        lbl仕入Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl仕入NmFrom.Visible = False
                        lbl仕入NmFrom.Enabled = False
                        lbl仕入NmTo.Visible = False
                        lbl仕入NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends, whether or not the To side is shown.
                    txt仕入From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' Both supplier boxes always receive text here, so leftover text from an
                    ' earlier call is overwritten for this criterion.
                    txt仕入To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt仕入From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt仕入To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt仕入From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt仕入To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' The maker criterion uses the same layout offsets, so its row moves as a whole
                ' when its mintPosX or mintPosY changes.
                Case C_メーカー 'メーカー
                    ' The maker criterion follows the same pattern, with defaults written.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lblメーカー.Left = gudt項目Data(lngCount).mintPosX
                    txtメーカーFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblメーカーから.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txtメーカーTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lblメーカー.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txtメーカーFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lblメーカーから.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txtメーカーTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lblメーカーNmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblメーカーNmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lblメーカーNote.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblメーカーNmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lblメーカーNmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lblメーカーNote.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cboメーカーFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cboメーカーTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cboメーカーFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cboメーカーTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            mTxtBox = txtメーカーFrom
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            ' A maker criterion at index 3 is chosen as mTxtBox only when a store
                            ' is preset. Without one, index 1 is looked for instead.
                            mTxtBox = txtメーカーFrom
                        End If
                    End If
                    '2004/09/01 add　終了

                    txtメーカーFrom.TabIndex = gudt項目Data(lngCount).mintIndex
                    txtメーカーFrom.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txtメーカーTo.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: the maker at index 11 gets 11 and 12.
                    txtメーカーTo.TabStop = gudt項目Data(lngCount).mintTabStop

                    lblメーカー.Text = gudt項目Data(lngCount).mstrName

                    lblメーカー.Visible = True
                    lblメーカーNmFrom.Visible = True
                    txtメーカーFrom.Visible = True
                    cboメーカーFrom.Visible = True

                    lblメーカー.Enabled = True
                    lblメーカーNmFrom.Enabled = True
                    txtメーカーFrom.Enabled = True
                    cboメーカーFrom.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lblメーカーNmTo.Visible = True
                        lblメーカーから.Visible = True
                        txtメーカーTo.Visible = True
                        cboメーカーTo.Visible = True
                        lblメーカーNmTo.Enabled = True
                        lblメーカーから.Enabled = True
                        txtメーカーTo.Enabled = True
                        ' The maker To side is enabled and shown only when mintToTxtFlag equals
                        ' M_Lng_ON. Any other value leaves it in its prior state.
                        cboメーカーTo.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lblメーカーNote.Visible = True
                        lblメーカーNote.Enabled = True
                        lblメーカーNote.Text = gudt項目Data(lngCount).mstrNoteContents
                        lblメーカーNmFrom.Visible = False
                        lblメーカーNmFrom.Enabled = False
                        lblメーカーNmTo.Visible = False
                        lblメーカーNmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txtメーカーFrom.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' The maker defaults are written after the note handling, so the note cannot
                    ' replace them.
                    txtメーカーTo.Text = gudt項目Data(lngCount).mlngInitTo
                    txtメーカーFrom.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txtメーカーTo.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txtメーカーFrom.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txtメーカーTo.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' This criterion follows the same steps. Its caption text comes only from mstrName
                ' in the settings.
                Case C_クラス 'クラス
                    ' This criterion follows the same pattern, with defaults written.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lblクラス.Left = gudt項目Data(lngCount).mintPosX
                    txtクラスFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblクラスから.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txtクラスTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lblクラス.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txtクラスFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lblクラスから.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txtクラスTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lblクラスNmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblクラスNmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lblクラスNote.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblクラスNmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lblクラスNmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lblクラスNote.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cboクラスFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cboクラスTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cboクラスFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cboクラスTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            mTxtBox = txtクラスFrom
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            ' The From box is stored, not the To box, so PageUp always lands on
                            ' the start of a range.
                            mTxtBox = txtクラスFrom
                        End If
                    End If
                    '2004/09/01 add　終了

                    txtクラスFrom.TabIndex = gudt項目Data(lngCount).mintIndex
                    txtクラスFrom.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txtクラスTo.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 13 gives From 13 and To 14.
                    txtクラスTo.TabStop = gudt項目Data(lngCount).mintTabStop

                    lblクラス.Text = gudt項目Data(lngCount).mstrName

                    lblクラス.Visible = True
                    lblクラスNmFrom.Visible = True
                    txtクラスFrom.Visible = True
                    cboクラスFrom.Visible = True

                    lblクラス.Enabled = True
                    lblクラスNmFrom.Enabled = True
                    txtクラスFrom.Enabled = True
                    cboクラスFrom.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lblクラスNmTo.Visible = True
                        lblクラスから.Visible = True
                        txtクラスTo.Visible = True
                        cboクラスTo.Visible = True
                        lblクラスNmTo.Enabled = True
                        lblクラスから.Enabled = True
                        txtクラスTo.Enabled = True
                        ' The To combo is enabled together with its box. Unlike the product and
                        ' customer cases, nothing turns it off later in this case.
                        cboクラスTo.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lblクラスNote.Visible = True
                        lblクラスNote.Enabled = True
                        lblクラスNote.Text = gudt項目Data(lngCount).mstrNoteContents
                        lblクラスNmFrom.Visible = False
                        lblクラスNmFrom.Enabled = False
                        lblクラスNmTo.Visible = False
                        lblクラスNmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txtクラスFrom.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' The defaults fill both ends even when the To side stays hidden.
                    txtクラスTo.Text = gudt項目Data(lngCount).mlngInitTo
                    txtクラスFrom.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txtクラスTo.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txtクラスFrom.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txtクラスTo.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' The product case is the first of two whose combos are forced off at the end.
                ' Everything before that point matches the general pattern.
                Case C_商品 '商品
                    ' The product criterion follows the same pattern, except that its combos are
                    ' turned off at the end of the case.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl商品.Left = gudt項目Data(lngCount).mintPosX
                    txt商品From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl商品から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt商品To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl商品.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt商品From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl商品から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt商品To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl商品NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl商品NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl商品Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl商品NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl商品NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl商品Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo商品From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo商品To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo商品From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo商品To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' The product From box can still be the PageUp target. Only its combos
                            ' are turned off later, not the text box.
                            mTxtBox = txt商品From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt商品From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt商品From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt商品From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt商品To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: the product at index 15 takes 15 and 16.
                    txt商品To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl商品.Text = gudt項目Data(lngCount).mstrName

                    lbl商品.Visible = True
                    lbl商品NmFrom.Visible = True
                    txt商品From.Visible = True
                    ' The product From combo is shown here, then hidden again at the end of the
                    ' case.
                    cbo商品From.Visible = True

                    lbl商品.Enabled = True
                    lbl商品NmFrom.Enabled = True
                    txt商品From.Enabled = True
                    ' cbo商品From.Enabled is set True here and False at the end of the case. Only
                    ' the last assignment holds once the case finishes.
                    cbo商品From.Enabled = True

                    ' The To combo shown here is hidden again at the end of the case.
                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl商品NmTo.Visible = True
                        lbl商品から.Visible = True
                        txt商品To.Visible = True
                        cbo商品To.Visible = True
                        lbl商品NmTo.Enabled = True
                        lbl商品から.Enabled = True
                        txt商品To.Enabled = True
                        ' In this branch the To combo is enabled and shown, then disabled and
                        ' hidden again at the end of the case.
                        cbo商品To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl商品Note.Visible = True
                        lbl商品Note.Enabled = True
                        lbl商品Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl商品NmFrom.Visible = False
                        lbl商品NmFrom.Enabled = False
                        lbl商品NmTo.Visible = False
                        lbl商品NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txt商品From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' The product defaults go in before the combos are turned off. Their order has
                    ' no effect on the text.
                    txt商品To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt商品From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt商品To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt商品From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt商品To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                    ' Both product combos are switched off here after the From-side block, and
                    ' possibly the range block, switched them on. This must stay after those
                    ' blocks or the combos would show again. The product range is entered through
                    ' its text boxes only, and the combos still get positioned above.
                    cbo商品From.Enabled = False
                    cbo商品From.Visible = False
                    cbo商品To.Enabled = False
                    ' This runs whether or not the range flag is on, so neither product combo can
                    ' remain visible after this case.
                    cbo商品To.Visible = False

                ' The staff case is the only case that sets NnsMaxValue. Every other criterion
                ' relies on length limits alone.
                Case C_担当 '担当者
                    ' The staff criterion is the only one that also gets a numeric ceiling, set at
                    ' the end of the case.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl担当.Left = gudt項目Data(lngCount).mintPosX
                    txt担当From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl担当から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt担当To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl担当.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt担当From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl担当から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt担当To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl担当NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl担当NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl担当Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl担当NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl担当NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl担当Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo担当From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo担当To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo担当From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo担当To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' The staff From box is a candidate for mTxtBox by the same index
                            ' rules as the other criteria.
                            mTxtBox = txt担当From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt担当From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt担当From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt担当From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt担当To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: the staff criterion at index 17 takes 17 and 18.
                    txt担当To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl担当.Text = gudt項目Data(lngCount).mstrName

                    lbl担当.Visible = True
                    lbl担当NmFrom.Visible = True
                    txt担当From.Visible = True
                    cbo担当From.Visible = True

                    lbl担当.Enabled = True
                    lbl担当NmFrom.Enabled = True
                    txt担当From.Enabled = True
                    cbo担当From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl担当NmTo.Visible = True
                        lbl担当から.Visible = True
                        txt担当To.Visible = True
                        cbo担当To.Visible = True
                        lbl担当NmTo.Enabled = True
                        lbl担当から.Enabled = True
                        txt担当To.Enabled = True
                        ' With the range flag on, the staff To side is fully enabled. Its ceiling
                        ' is set below in either case.
                        cbo担当To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl担当Note.Visible = True
                        lbl担当Note.Enabled = True
                        lbl担当Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl担当NmFrom.Visible = False
                        lbl担当NmFrom.Enabled = False
                        lbl担当NmTo.Visible = False
                        lbl担当NmTo.Enabled = False
                    End If

                    ' The defaults are written before the ceiling is set; they are not checked
                    ' against it here.
                    txt担当From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' The staff defaults are written as text before NnsMaxValue exists for this
                    ' call. A default above the ceiling stays in the box until something else
                    ' checks it.
                    txt担当To.Text = gudt項目Data(lngCount).mlngInitTo

                    ' The byte limit set here also decides the staff ceiling two lines below.
                    txt担当From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt担当To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt担当From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' All three staff limits move together. Raising mintNnsMaxByte from 4 to 6
                    ' raises MaxLength to 6 and the ceiling from 9999 to 999999.
                    txt担当To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' NnsMaxValue becomes the largest number with mintNnsMaxByte digits: 10 ^ n -
                    ' 1, so 4 gives 9999, 1 gives 9 and 0 gives 0. The "^" operator works in
                    ' Double, and the result is converted when assigned. With n of 10 the value is
                    ' 9,999,999,999, which no longer fits a 32-bit integer. Of all the criteria,
                    ' only the staff range gets a numeric ceiling.
                    txt担当From.NnsMaxValue = (10 ^ gudt項目Data(lngCount).mintNnsMaxByte) - 1
                    ' The To box gets the same ceiling as the From box, so both ends of the staff
                    ' range accept the same largest value.
                    txt担当To.NnsMaxValue = (10 ^ gudt項目Data(lngCount).mintNnsMaxByte) - 1

                ' The customer case is the second whose combos are forced off at the end of the
                ' case.
                Case C_顧客 '顧客
                    ' The customer criterion follows the same pattern, except that its combos are
                    ' turned off at the end of the case.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl顧客.Left = gudt項目Data(lngCount).mintPosX
                    txt顧客From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl顧客から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt顧客To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl顧客.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt顧客From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl顧客から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt顧客To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl顧客NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl顧客NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl顧客Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl顧客NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl顧客NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl顧客Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo顧客From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo顧客To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo顧客From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo顧客To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' The customer From box can become the PageUp anchor like any other
                            ' criterion.
                            mTxtBox = txt顧客From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt顧客From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt顧客From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt顧客From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt顧客To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: the customer at index 19 takes 19 and 20.
                    txt顧客To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl顧客.Text = gudt項目Data(lngCount).mstrName

                    lbl顧客.Visible = True
                    lbl顧客NmFrom.Visible = True
                    txt顧客From.Visible = True
                    ' The customer From combo is shown here, then hidden again at the end of the
                    ' case.
                    cbo顧客From.Visible = True

                    lbl顧客.Enabled = True
                    lbl顧客NmFrom.Enabled = True
                    txt顧客From.Enabled = True
                    cbo顧客From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl顧客NmTo.Visible = True
                        lbl顧客から.Visible = True
                        txt顧客To.Visible = True
                        cbo顧客To.Visible = True
                        lbl顧客NmTo.Enabled = True
                        lbl顧客から.Enabled = True
                        txt顧客To.Enabled = True
                        ' The customer To combo is enabled here only to be turned off again at the
                        ' end of the case.
                        cbo顧客To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl顧客Note.Visible = True
                        lbl顧客Note.Enabled = True
                        lbl顧客Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl顧客NmFrom.Visible = False
                        lbl顧客NmFrom.Enabled = False
                        lbl顧客NmTo.Visible = False
                        lbl顧客NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txt顧客From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' Example: defaults of 1 and 99999 show as "1" and "99999". A mintNnsMaxByte
                    ' of 4 would not trim the second value.
                    txt顧客To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt顧客From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt顧客To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt顧客From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt顧客To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                    ' As with product, both customer combos are turned off after being turned on
                    ' earlier in the case. The order is what keeps them hidden. The customer range
                    ' is entered through the text boxes alone.
                    cbo顧客From.Enabled = False
                    cbo顧客From.Visible = False
                    cbo顧客To.Enabled = False
                    ' This runs in every path through the case, so the customer combos are always
                    ' hidden and disabled once it finishes.
                    cbo顧客To.Visible = False

                ' This criterion reads its own entry and is independent of the preset store except
                ' for the mTxtBox choice.
                Case C_客層 '客層
                    ' This criterion follows the general pattern with defaults written.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl客層.Left = gudt項目Data(lngCount).mintPosX
                    txt客層From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl客層から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt客層To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl客層.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt客層From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl客層から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt客層To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl客層NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl客層NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl客層Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl客層NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl客層NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl客層Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo客層From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo客層To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo客層From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo客層To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' mTxtBox is chosen among criteria by mintIndex, whatever their
                            ' position on screen.
                            mTxtBox = txt客層From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt客層From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt客層From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt客層From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt客層To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 21 gives 21 and 22.
                    txt客層To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl客層.Text = gudt項目Data(lngCount).mstrName

                    lbl客層.Visible = True
                    lbl客層NmFrom.Visible = True
                    txt客層From.Visible = True
                    cbo客層From.Visible = True

                    lbl客層.Enabled = True
                    lbl客層NmFrom.Enabled = True
                    txt客層From.Enabled = True
                    cbo客層From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl客層NmTo.Visible = True
                        lbl客層から.Visible = True
                        txt客層To.Visible = True
                        cbo客層To.Visible = True
                        lbl客層NmTo.Enabled = True
                        lbl客層から.Enabled = True
                        txt客層To.Enabled = True
                        ' The To side of this range becomes editable only in this branch.
                        cbo客層To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl客層Note.Visible = True
                        lbl客層Note.Enabled = True
                        lbl客層Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl客層NmFrom.Visible = False
                        lbl客層NmFrom.Enabled = False
                        lbl客層NmTo.Visible = False
                        lbl客層NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txt客層From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' The defaults overwrite any text a user typed before this routine last ran.
                    txt客層To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt客層From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt客層To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt客層From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt客層To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' The layout follows the same offsets, so this row can be placed anywhere by its
                ' settings alone.
                Case C_酒級 '酒級
                    ' This criterion follows the general pattern with defaults written.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl酒級.Left = gudt項目Data(lngCount).mintPosX
                    txt酒級From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl酒級から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt酒級To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl酒級.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt酒級From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl酒級から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt酒級To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl酒級NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl酒級NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl酒級Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl酒級NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl酒級NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl酒級Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo酒級From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo酒級To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo酒級From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo酒級To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' A match here replaces any earlier choice of mTxtBox made in this
                            ' loop.
                            mTxtBox = txt酒級From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt酒級From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt酒級From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt酒級From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt酒級To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 23 gives 23 and 24.
                    txt酒級To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl酒級.Text = gudt項目Data(lngCount).mstrName

                    lbl酒級.Visible = True
                    lbl酒級NmFrom.Visible = True
                    txt酒級From.Visible = True
                    cbo酒級From.Visible = True

                    lbl酒級.Enabled = True
                    lbl酒級NmFrom.Enabled = True
                    txt酒級From.Enabled = True
                    cbo酒級From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl酒級NmTo.Visible = True
                        lbl酒級から.Visible = True
                        txt酒級To.Visible = True
                        cbo酒級To.Visible = True
                        lbl酒級NmTo.Enabled = True
                        lbl酒級から.Enabled = True
                        txt酒級To.Enabled = True
                        ' Both To-side combos and labels are enabled together with the To box, so
                        ' they agree with it when the flag is on.
                        cbo酒級To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl酒級Note.Visible = True
                        lbl酒級Note.Enabled = True
                        lbl酒級Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl酒級NmFrom.Visible = False
                        lbl酒級NmFrom.Enabled = False
                        lbl酒級NmTo.Visible = False
                        lbl酒級NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txt酒級From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' The defaults are converted from Long to text. A negative default shows with
                    ' its minus sign.
                    txt酒級To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt酒級From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt酒級To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt酒級From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt酒級To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' The register criterion is laid out by the same rules as the other numeric
                ' criteria.
                Case C_レジ番号 'レジ番号
                    ' The register criterion follows the general pattern with defaults written.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lblレジ番号.Left = gudt項目Data(lngCount).mintPosX
                    txtレジ番号From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblレジ番号から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txtレジ番号To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lblレジ番号.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txtレジ番号From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lblレジ番号から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txtレジ番号To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lblレジ番号NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblレジ番号NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lblレジ番号Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblレジ番号NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lblレジ番号NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lblレジ番号Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cboレジ番号From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cboレジ番号To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cboレジ番号From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cboレジ番号To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' Like the other criteria, a register From box at index 1 with no
                            ' preset store becomes the PageUp target.
                            mTxtBox = txtレジ番号From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txtレジ番号From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txtレジ番号From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txtレジ番号From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txtレジ番号To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 25 gives 25 and 26.
                    txtレジ番号To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lblレジ番号.Text = gudt項目Data(lngCount).mstrName

                    lblレジ番号.Visible = True
                    lblレジ番号NmFrom.Visible = True
                    txtレジ番号From.Visible = True
                    cboレジ番号From.Visible = True

                    lblレジ番号.Enabled = True
                    lblレジ番号NmFrom.Enabled = True
                    txtレジ番号From.Enabled = True
                    cboレジ番号From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lblレジ番号NmTo.Visible = True
                        lblレジ番号から.Visible = True
                        txtレジ番号To.Visible = True
                        cboレジ番号To.Visible = True
                        lblレジ番号NmTo.Enabled = True
                        lblレジ番号から.Enabled = True
                        txtレジ番号To.Enabled = True
                        ' Enabling the register To box makes it reachable with Tab and the arrow
                        ' keys when its tab stop is on.
                        cboレジ番号To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lblレジ番号Note.Visible = True
                        lblレジ番号Note.Enabled = True
                        lblレジ番号Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lblレジ番号NmFrom.Visible = False
                        lblレジ番号NmFrom.Enabled = False
                        lblレジ番号NmTo.Visible = False
                        lblレジ番号NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txtレジ番号From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' Both register boxes start from the stored defaults on every call.
                    txtレジ番号To.Text = gudt項目Data(lngCount).mlngInitTo
                    txtレジ番号From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txtレジ番号To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txtレジ番号From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txtレジ番号To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' The shelf criterion follows the general pattern with its own settings entry.
                Case C_棚番号 '棚番号
                    ' This criterion follows the general pattern with defaults written.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl棚番号.Left = gudt項目Data(lngCount).mintPosX
                    txt棚番号From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl棚番号から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt棚番号To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl棚番号.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt棚番号From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl棚番号から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt棚番号To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl棚番号NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl棚番号NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl棚番号Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl棚番号NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl棚番号NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl棚番号Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo棚番号From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo棚番号To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo棚番号From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo棚番号To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' The From box is the only control of this row that can become
                            ' mTxtBox.
                            mTxtBox = txt棚番号From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt棚番号From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt棚番号From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt棚番号From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt棚番号To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 27 gives 27 and 28.
                    txt棚番号To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl棚番号.Text = gudt項目Data(lngCount).mstrName

                    lbl棚番号.Visible = True
                    lbl棚番号NmFrom.Visible = True
                    txt棚番号From.Visible = True
                    cbo棚番号From.Visible = True

                    lbl棚番号.Enabled = True
                    lbl棚番号NmFrom.Enabled = True
                    txt棚番号From.Enabled = True
                    cbo棚番号From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl棚番号NmTo.Visible = True
                        lbl棚番号から.Visible = True
                        txt棚番号To.Visible = True
                        cbo棚番号To.Visible = True
                        lbl棚番号NmTo.Enabled = True
                        lbl棚番号から.Enabled = True
                        txt棚番号To.Enabled = True
                        ' With the flag on, all four To-side controls are enabled together.
                        cbo棚番号To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl棚番号Note.Visible = True
                        lbl棚番号Note.Enabled = True
                        lbl棚番号Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl棚番号NmFrom.Visible = False
                        lbl棚番号NmFrom.Enabled = False
                        lbl棚番号NmTo.Visible = False
                        lbl棚番号NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txt棚番号From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' The defaults overwrite any earlier text in the shelf boxes.
                    txt棚番号To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt棚番号From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt棚番号To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt棚番号From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt棚番号To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' The terminal criterion is separate from the header's terminal number. It reads
                ' only its settings entry, not gintIni端末.
                Case C_端末番号 '端末番号
                    ' This criterion follows the general pattern with defaults written.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl端末番号.Left = gudt項目Data(lngCount).mintPosX
                    txt端末番号From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl端末番号から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt端末番号To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl端末番号.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt端末番号From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl端末番号から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt端末番号To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl端末番号NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl端末番号NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl端末番号Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl端末番号NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl端末番号NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl端末番号Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo端末番号From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo端末番号To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo端末番号From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo端末番号To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' A terminal From box at index 1 with no preset store becomes the
                            ' PageUp target.
                            mTxtBox = txt端末番号From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt端末番号From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt端末番号From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt端末番号From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt端末番号To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 29 gives 29 and 30.
                    txt端末番号To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl端末番号.Text = gudt項目Data(lngCount).mstrName

                    lbl端末番号.Visible = True
                    lbl端末番号NmFrom.Visible = True
                    txt端末番号From.Visible = True
                    cbo端末番号From.Visible = True

                    lbl端末番号.Enabled = True
                    lbl端末番号NmFrom.Enabled = True
                    txt端末番号From.Enabled = True
                    cbo端末番号From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl端末番号NmTo.Visible = True
                        lbl端末番号から.Visible = True
                        txt端末番号To.Visible = True
                        cbo端末番号To.Visible = True
                        lbl端末番号NmTo.Enabled = True
                        lbl端末番号から.Enabled = True
                        txt端末番号To.Enabled = True
                        ' The To side becomes editable only in this branch.
                        cbo端末番号To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl端末番号Note.Visible = True
                        lbl端末番号Note.Enabled = True
                        lbl端末番号Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl端末番号NmFrom.Visible = False
                        lbl端末番号NmFrom.Enabled = False
                        lbl端末番号NmTo.Visible = False
                        lbl端末番号NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txt端末番号From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' The terminal defaults come from the settings, not from the terminal number
                    ' shown in the header.
                    txt端末番号To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt端末番号From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt端末番号To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt端末番号From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt端末番号To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' The category-code criterion follows the general pattern with defaults.
                Case C_区分 '区分
                    ' This criterion follows the general pattern with defaults written.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl区分.Left = gudt項目Data(lngCount).mintPosX
                    txt区分From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl区分から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt区分To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl区分.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt区分From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl区分から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt区分To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl区分NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl区分NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl区分Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl区分NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl区分NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl区分Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo区分From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo区分To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo区分From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo区分To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' mTxtBox can point at this box only when the flag check above has
                            ' passed.
                            mTxtBox = txt区分From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt区分From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt区分From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt区分From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt区分To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 31 gives 31 and 32.
                    txt区分To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl区分.Text = gudt項目Data(lngCount).mstrName

                    lbl区分.Visible = True
                    lbl区分NmFrom.Visible = True
                    txt区分From.Visible = True
                    cbo区分From.Visible = True

                    lbl区分.Enabled = True
                    lbl区分NmFrom.Enabled = True
                    txt区分From.Enabled = True
                    cbo区分From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl区分NmTo.Visible = True
                        lbl区分から.Visible = True
                        txt区分To.Visible = True
                        cbo区分To.Visible = True
                        lbl区分NmTo.Enabled = True
                        lbl区分から.Enabled = True
                        txt区分To.Enabled = True
                        ' The To combo is enabled together with the To box here.
                        cbo区分To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl区分Note.Visible = True
                        lbl区分Note.Enabled = True
                        lbl区分Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl区分NmFrom.Visible = False
                        lbl区分NmFrom.Enabled = False
                        lbl区分NmTo.Visible = False
                        lbl区分NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txt区分From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' Both ends are refilled from the settings on every call.
                    txt区分To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt区分From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt区分To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt区分From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt区分To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' This criterion is handled exactly like the previous one, from its own entry.
                Case C_振替区分 '振替区分
                    ' This criterion follows the general pattern with defaults written.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl振替区分.Left = gudt項目Data(lngCount).mintPosX
                    txt振替区分From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl振替区分から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt振替区分To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl振替区分.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt振替区分From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl振替区分から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt振替区分To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl振替区分NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl振替区分NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl振替区分Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl振替区分NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl振替区分NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl振替区分Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo振替区分From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo振替区分To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo振替区分From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo振替区分To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' A later case with the same index would replace this choice of
                            ' mTxtBox.
                            mTxtBox = txt振替区分From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt振替区分From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt振替区分From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt振替区分From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt振替区分To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 33 gives 33 and 34.
                    txt振替区分To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl振替区分.Text = gudt項目Data(lngCount).mstrName

                    lbl振替区分.Visible = True
                    lbl振替区分NmFrom.Visible = True
                    txt振替区分From.Visible = True
                    cbo振替区分From.Visible = True

                    lbl振替区分.Enabled = True
                    lbl振替区分NmFrom.Enabled = True
                    txt振替区分From.Enabled = True
                    cbo振替区分From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl振替区分NmTo.Visible = True
                        lbl振替区分から.Visible = True
                        txt振替区分To.Visible = True
                        cbo振替区分To.Visible = True
                        lbl振替区分NmTo.Enabled = True
                        lbl振替区分から.Enabled = True
                        txt振替区分To.Enabled = True
                        ' The To side is switched on only with the range flag.
                        cbo振替区分To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl振替区分Note.Visible = True
                        lbl振替区分Note.Enabled = True
                        lbl振替区分Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl振替区分NmFrom.Visible = False
                        lbl振替区分NmFrom.Enabled = False
                        lbl振替区分NmTo.Visible = False
                        lbl振替区分NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txt振替区分From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' Both ends start from the stored defaults.
                    txt振替区分To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt振替区分From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt振替区分To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt振替区分From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt振替区分To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' In this case some controls are only enabled, with no visibility change. Their
                ' designer visibility decides whether they appear.
                Case C_伝票番号 '伝票番号
                    ' This criterion positions its combos like the others, but sets their
                    ' visibility differently below.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl伝票番号.Left = gudt項目Data(lngCount).mintPosX
                    txt伝票番号From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl伝票番号から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt伝票番号To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl伝票番号.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt伝票番号From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl伝票番号から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt伝票番号To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl伝票番号NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl伝票番号NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl伝票番号Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl伝票番号NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl伝票番号NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl伝票番号Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo伝票番号From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo伝票番号To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo伝票番号From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo伝票番号To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' The From box of this criterion can be chosen as mTxtBox by the same
                            ' index rules.
                            mTxtBox = txt伝票番号From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt伝票番号From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt伝票番号From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt伝票番号From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt伝票番号To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 35 gives 35 and 36.
                    txt伝票番号To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl伝票番号.Text = gudt項目Data(lngCount).mstrName

                    ' Here only the caption and the From box are made visible. The name label and
                    ' the From combo are enabled, but their visibility is left as it was.
                    lbl伝票番号.Visible = True
                    ' Visibility here covers only the caption and the From box, so the name label
                    ' and combo appear only if the designer or an earlier call left them visible.
                    txt伝票番号From.Visible = True
                    lbl伝票番号.Enabled = True
                    lbl伝票番号NmFrom.Enabled = True
                    txt伝票番号From.Enabled = True
                    ' The From combo is enabled but not made visible. If it starts hidden it stays
                    ' hidden, even though it was positioned above.
                    cbo伝票番号From.Enabled = True

                    ' With the range flag on, only the range label and the To box are made
                    ' visible. NmTo and the To combo are enabled, but their visibility is left
                    ' unchanged.
                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl伝票番号から.Visible = True
                        txt伝票番号To.Visible = True
                        lbl伝票番号NmTo.Enabled = True
                        lbl伝票番号から.Enabled = True
                        txt伝票番号To.Enabled = True
                        ' The To combo is enabled here without being shown, matching the From
                        ' combo's treatment.
                        cbo伝票番号To.Enabled = True
                    End If

                    ' The note branch still hides both name labels, whatever state they were in.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl伝票番号Note.Visible = True
                        lbl伝票番号Note.Enabled = True
                        lbl伝票番号Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        ' Hiding NmFrom here has a visible effect only if the label was visible
                        ' before, since this case never shows it.
                        lbl伝票番号NmFrom.Visible = False
                        lbl伝票番号NmFrom.Enabled = False
                        lbl伝票番号NmTo.Visible = False
                        lbl伝票番号NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txt伝票番号From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' Unlike the other date-like criteria after it, this criterion writes its
                    ' defaults.
                    txt伝票番号To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt伝票番号From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt伝票番号To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt伝票番号From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt伝票番号To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' This criterion follows the general pattern with defaults written.
                Case C_特売 '特売
                    ' This criterion follows the general pattern with defaults written.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl特売.Left = gudt項目Data(lngCount).mintPosX
                    txt特売From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl特売から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt特売To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl特売.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt特売From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl特売から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt特売To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl特売NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl特売NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl特売Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl特売NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl特売NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl特売Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo特売From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo特売To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo特売From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo特売To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' The From box can become the PageUp anchor.
                            mTxtBox = txt特売From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt特売From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt特売From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt特売From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt特売To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 37 gives 37 and 38.
                    txt特売To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl特売.Text = gudt項目Data(lngCount).mstrName

                    lbl特売.Visible = True
                    lbl特売NmFrom.Visible = True
                    txt特売From.Visible = True
                    cbo特売From.Visible = True

                    lbl特売.Enabled = True
                    lbl特売NmFrom.Enabled = True
                    txt特売From.Enabled = True
                    cbo特売From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl特売NmTo.Visible = True
                        lbl特売から.Visible = True
                        txt特売To.Visible = True
                        cbo特売To.Visible = True
                        lbl特売NmTo.Enabled = True
                        lbl特売から.Enabled = True
                        txt特売To.Enabled = True
                        ' The To side is enabled only in this branch.
                        cbo特売To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl特売Note.Visible = True
                        lbl特売Note.Enabled = True
                        lbl特売Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl特売NmFrom.Visible = False
                        lbl特売NmFrom.Enabled = False
                        lbl特売NmTo.Visible = False
                        lbl特売NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txt特売From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' Both ends receive the stored defaults.
                    txt特売To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt特売From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt特売To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt特売From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt特売To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' This criterion follows the same pattern with defaults.
                Case C_委託 '委託
                    ' This criterion follows the general pattern with defaults written.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl委託.Left = gudt項目Data(lngCount).mintPosX
                    txt委託From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl委託から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt委託To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl委託.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt委託From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl委託から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt委託To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl委託NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl委託NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl委託Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl委託NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl委託NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl委託Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo委託From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo委託To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo委託From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo委託To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' A match replaces any earlier mTxtBox.
                            mTxtBox = txt委託From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt委託From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt委託From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt委託From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt委託To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 39 gives 39 and 40.
                    txt委託To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl委託.Text = gudt項目Data(lngCount).mstrName

                    lbl委託.Visible = True
                    lbl委託NmFrom.Visible = True
                    txt委託From.Visible = True
                    cbo委託From.Visible = True

                    lbl委託.Enabled = True
                    lbl委託NmFrom.Enabled = True
                    txt委託From.Enabled = True
                    cbo委託From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl委託NmTo.Visible = True
                        lbl委託から.Visible = True
                        txt委託To.Visible = True
                        cbo委託To.Visible = True
                        lbl委託NmTo.Enabled = True
                        lbl委託から.Enabled = True
                        txt委託To.Enabled = True
                        ' The To side is enabled here only.
                        cbo委託To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl委託Note.Visible = True
                        lbl委託Note.Enabled = True
                        lbl委託Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl委託NmFrom.Visible = False
                        lbl委託NmFrom.Enabled = False
                        lbl委託NmTo.Visible = False
                        lbl委託NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends.
                    txt委託From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' Both ends receive the stored defaults.
                    txt委託To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt委託From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt委託To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt委託From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt委託To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' Although it is a store range, a preset store does not disable it or overwrite
                ' its text. Only the 店舗 case reacts to gintIni処理店舗.
                Case C_移動先店舗 '移動先店舗
                    ' This store criterion is not affected by gintIni処理店舗 except in choosing
                    ' mTxtBox. It stays editable and takes its own defaults.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl移動先店舗.Left = gudt項目Data(lngCount).mintPosX
                    txt移動先店舗From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl移動先店舗から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt移動先店舗To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl移動先店舗.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt移動先店舗From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl移動先店舗から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt移動先店舗To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl移動先店舗NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl移動先店舗NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl移動先店舗Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl移動先店舗NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl移動先店舗NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl移動先店舗Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo移動先店舗From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo移動先店舗To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo移動先店舗From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo移動先店舗To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' This box can be the PageUp target.
                            mTxtBox = txt移動先店舗From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt移動先店舗From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt移動先店舗From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt移動先店舗From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt移動先店舗To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 41 gives 41 and 42.
                    txt移動先店舗To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl移動先店舗.Text = gudt項目Data(lngCount).mstrName

                    lbl移動先店舗.Visible = True
                    lbl移動先店舗NmFrom.Visible = True
                    txt移動先店舗From.Visible = True
                    cbo移動先店舗From.Visible = True

                    lbl移動先店舗.Enabled = True
                    lbl移動先店舗NmFrom.Enabled = True
                    txt移動先店舗From.Enabled = True
                    cbo移動先店舗From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl移動先店舗NmTo.Visible = True
                        lbl移動先店舗から.Visible = True
                        txt移動先店舗To.Visible = True
                        cbo移動先店舗To.Visible = True
                        lbl移動先店舗NmTo.Enabled = True
                        lbl移動先店舗から.Enabled = True
                        txt移動先店舗To.Enabled = True
                        ' The To side is switched on only in this branch.
                        cbo移動先店舗To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl移動先店舗Note.Visible = True
                        lbl移動先店舗Note.Enabled = True
                        lbl移動先店舗Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl移動先店舗NmFrom.Visible = False
                        lbl移動先店舗NmFrom.Enabled = False
                        lbl移動先店舗NmTo.Visible = False
                        lbl移動先店舗NmTo.Enabled = False
                    End If

                    ' The defaults fill both ends; the preset store is not written here.
                    txt移動先店舗From.Text = gudt項目Data(lngCount).mlngInitFrom
                    ' Example: defaults of 1 and 999 show as "1" and "999", whatever store is
                    ' preset.
                    txt移動先店舗To.Text = gudt項目Data(lngCount).mlngInitTo
                    txt移動先店舗From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt移動先店舗To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt移動先店舗From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    txt移動先店舗To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' This criterion sets only layout, visibility, tab order and limits, never text.
                Case C_年月 '年月
                    ' Like the date and time ranges, this criterion gets no default text.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl年月.Left = gudt項目Data(lngCount).mintPosX
                    txt年月From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl年月から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt年月To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl年月.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt年月From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl年月から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt年月To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl年月NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl年月NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl年月Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl年月NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl年月NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl年月Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo年月From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo年月To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo年月From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo年月To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' A month range at index 1 would receive PageUp.
                            mTxtBox = txt年月From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt年月From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt年月From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt年月From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt年月To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 43 gives 43 and 44.
                    txt年月To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl年月.Text = gudt項目Data(lngCount).mstrName

                    lbl年月.Visible = True
                    lbl年月NmFrom.Visible = True
                    txt年月From.Visible = True
                    cbo年月From.Visible = True

                    lbl年月.Enabled = True
                    lbl年月NmFrom.Enabled = True
                    txt年月From.Enabled = True
                    cbo年月From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl年月NmTo.Visible = True
                        lbl年月から.Visible = True
                        txt年月To.Visible = True
                        cbo年月To.Visible = True
                        lbl年月NmTo.Enabled = True
                        lbl年月から.Enabled = True
                        txt年月To.Enabled = True
                        ' The To side is enabled only with the range flag on.
                        cbo年月To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl年月Note.Visible = True
                        lbl年月Note.Enabled = True
                        lbl年月Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl年月NmFrom.Visible = False
                        lbl年月NmFrom.Enabled = False
                        lbl年月NmTo.Visible = False
                        lbl年月NmTo.Enabled = False
                    End If
                    ' Only the limits are set; the boxes keep their prior text.
                    txt年月From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt年月To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt年月From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' With no text written, the month boxes keep whatever text they held before
                    ' this routine ran.
                    txt年月To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' Like the slip-number case, this case enables its combos without making them
                ' visible.
                Case C_伝票日付 '伝票日付
                    ' This date criterion gets no default text and treats its combos differently
                    ' below.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl伝票日付.Left = gudt項目Data(lngCount).mintPosX
                    txt伝票日付From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl伝票日付から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt伝票日付To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl伝票日付.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt伝票日付From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl伝票日付から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt伝票日付To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl伝票日付NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl伝票日付NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl伝票日付Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl伝票日付NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl伝票日付NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl伝票日付Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo伝票日付From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo伝票日付To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo伝票日付From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo伝票日付To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' The From box can become mTxtBox.
                            mTxtBox = txt伝票日付From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt伝票日付From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt伝票日付From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt伝票日付From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt伝票日付To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 45 gives 45 and 46.
                    txt伝票日付To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl伝票日付.Text = gudt項目Data(lngCount).mstrName

                    ' The caption, name label and From box are made visible. The From combo is
                    ' only enabled, so its visibility stays as it was.
                    lbl伝票日付.Visible = True
                    lbl伝票日付NmFrom.Visible = True
                    txt伝票日付From.Visible = True
                    lbl伝票日付.Enabled = True
                    lbl伝票日付NmFrom.Enabled = True
                    txt伝票日付From.Enabled = True
                    ' The From combo is enabled but its visibility is left as the designer or an
                    ' earlier call set it.
                    cbo伝票日付From.Enabled = True

                    ' With the range flag on, the To combo is only enabled, not made visible.
                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl伝票日付NmTo.Visible = True
                        lbl伝票日付から.Visible = True
                        txt伝票日付To.Visible = True
                        lbl伝票日付NmTo.Enabled = True
                        lbl伝票日付から.Enabled = True
                        txt伝票日付To.Enabled = True
                        ' The To combo is enabled but not shown, matching the From combo here.
                        cbo伝票日付To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl伝票日付Note.Visible = True
                        lbl伝票日付Note.Enabled = True
                        lbl伝票日付Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl伝票日付NmFrom.Visible = False
                        lbl伝票日付NmFrom.Enabled = False
                        lbl伝票日付NmTo.Visible = False
                        lbl伝票日付NmTo.Enabled = False
                    End If
                    ' No default text; only the limits are set.
                    txt伝票日付From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt伝票日付To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt伝票日付From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' No default text is written, so the boxes keep their prior text.
                    txt伝票日付To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' This date criterion shows both combos when the flags are on, unlike the
                ' slip-date case just before.
                Case C_入荷日付 '入荷日付
                    ' This date criterion gets no default text.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl入荷日付.Left = gudt項目Data(lngCount).mintPosX
                    txt入荷日付From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl入荷日付から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt入荷日付To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl入荷日付.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt入荷日付From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl入荷日付から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt入荷日付To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl入荷日付NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl入荷日付NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl入荷日付Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl入荷日付NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl入荷日付NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl入荷日付Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo入荷日付From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo入荷日付To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo入荷日付From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo入荷日付To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' The From box can become the PageUp anchor.
                            mTxtBox = txt入荷日付From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt入荷日付From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt入荷日付From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt入荷日付From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt入荷日付To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 47 gives 47 and 48.
                    txt入荷日付To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl入荷日付.Text = gudt項目Data(lngCount).mstrName

                    lbl入荷日付.Visible = True
                    lbl入荷日付NmFrom.Visible = True
                    txt入荷日付From.Visible = True
                    cbo入荷日付From.Visible = True

                    lbl入荷日付.Enabled = True
                    lbl入荷日付NmFrom.Enabled = True
                    txt入荷日付From.Enabled = True
                    cbo入荷日付From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl入荷日付NmTo.Visible = True
                        lbl入荷日付から.Visible = True
                        txt入荷日付To.Visible = True
                        cbo入荷日付To.Visible = True
                        lbl入荷日付NmTo.Enabled = True
                        lbl入荷日付から.Enabled = True
                        txt入荷日付To.Enabled = True
                        ' The To combo is shown and enabled here, as in the general pattern.
                        cbo入荷日付To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl入荷日付Note.Visible = True
                        lbl入荷日付Note.Enabled = True
                        lbl入荷日付Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl入荷日付NmFrom.Visible = False
                        lbl入荷日付NmFrom.Enabled = False
                        lbl入荷日付NmTo.Visible = False
                        lbl入荷日付NmTo.Enabled = False
                    End If
                    ' Only the limits are set; the boxes keep their prior text.
                    txt入荷日付From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt入荷日付To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt入荷日付From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' Only the limits are applied for this date range.
                    txt入荷日付To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' This date criterion shows its combos like the general pattern.
                Case C_発注日付 '発注日付
                    ' This date criterion gets no default text.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lbl発注日付.Left = gudt項目Data(lngCount).mintPosX
                    txt発注日付From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl発注日付から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txt発注日付To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lbl発注日付.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt発注日付From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl発注日付から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txt発注日付To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lbl発注日付NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl発注日付NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lbl発注日付Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lbl発注日付NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl発注日付NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lbl発注日付Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cbo発注日付From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo発注日付To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cbo発注日付From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cbo発注日付To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' The From box can become mTxtBox.
                            mTxtBox = txt発注日付From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txt発注日付From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txt発注日付From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txt発注日付From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txt発注日付To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 49 gives 49 and 50.
                    txt発注日付To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lbl発注日付.Text = gudt項目Data(lngCount).mstrName

                    lbl発注日付.Visible = True
                    lbl発注日付NmFrom.Visible = True
                    txt発注日付From.Visible = True
                    cbo発注日付From.Visible = True

                    lbl発注日付.Enabled = True
                    lbl発注日付NmFrom.Enabled = True
                    txt発注日付From.Enabled = True
                    cbo発注日付From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lbl発注日付NmTo.Visible = True
                        lbl発注日付から.Visible = True
                        txt発注日付To.Visible = True
                        cbo発注日付To.Visible = True
                        lbl発注日付NmTo.Enabled = True
                        lbl発注日付から.Enabled = True
                        txt発注日付To.Enabled = True
                        ' The To side is switched on only with the range flag.
                        cbo発注日付To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lbl発注日付Note.Visible = True
                        lbl発注日付Note.Enabled = True
                        lbl発注日付Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lbl発注日付NmFrom.Visible = False
                        lbl発注日付NmFrom.Enabled = False
                        lbl発注日付NmTo.Visible = False
                        lbl発注日付NmTo.Enabled = False
                    End If
                    ' Only the limits are set; the boxes keep their prior text.
                    txt発注日付From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt発注日付To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txt発注日付From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' Only limits are applied, with no default text.
                    txt発注日付To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' Whether this row appears at all depends only on mintFlag in its settings entry.
                Case C_ダミー1 'ダミー1
                    ' This criterion follows the general layout with no default text. Its caption
                    ' and whether it shows come entirely from the settings.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lblダミー1.Left = gudt項目Data(lngCount).mintPosX
                    txtダミー1From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblダミー1から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txtダミー1To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lblダミー1.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txtダミー1From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lblダミー1から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txtダミー1To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lblダミー1NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblダミー1NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lblダミー1Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblダミー1NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lblダミー1NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lblダミー1Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cboダミー1From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cboダミー1To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cboダミー1From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cboダミー1To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' This box can become the PageUp target like any other criterion.
                            mTxtBox = txtダミー1From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txtダミー1From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txtダミー1From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txtダミー1From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txtダミー1To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 51 gives 51 and 52.
                    txtダミー1To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lblダミー1.Text = gudt項目Data(lngCount).mstrName

                    lblダミー1.Visible = True
                    lblダミー1NmFrom.Visible = True
                    txtダミー1From.Visible = True
                    cboダミー1From.Visible = True

                    lblダミー1.Enabled = True
                    lblダミー1NmFrom.Enabled = True
                    txtダミー1From.Enabled = True
                    cboダミー1From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lblダミー1NmTo.Visible = True
                        lblダミー1から.Visible = True
                        txtダミー1To.Visible = True
                        cboダミー1To.Visible = True
                        lblダミー1NmTo.Enabled = True
                        lblダミー1から.Enabled = True
                        txtダミー1To.Enabled = True
                        ' The To side is switched on only in this branch.
                        cboダミー1To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lblダミー1Note.Visible = True
                        lblダミー1Note.Enabled = True
                        lblダミー1Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lblダミー1NmFrom.Visible = False
                        lblダミー1NmFrom.Enabled = False
                        lblダミー1NmTo.Visible = False
                        lblダミー1NmTo.Enabled = False
                    End If
                    ' Only the limits are set; no default text.
                    txtダミー1From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txtダミー1To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txtダミー1From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' The boxes keep prior text, since no default is written.
                    txtダミー1To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' This criterion uses its own settings entry and the same steps as the one before.
                Case C_ダミー2 'ダミー2
                    ' Same handling as the criterion before: layout from the settings, no default
                    ' text.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lblダミー2.Left = gudt項目Data(lngCount).mintPosX
                    txtダミー2From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblダミー2から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txtダミー2To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lblダミー2.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txtダミー2From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lblダミー2から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txtダミー2To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lblダミー2NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblダミー2NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lblダミー2Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblダミー2NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lblダミー2NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lblダミー2Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cboダミー2From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cboダミー2To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cboダミー2From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cboダミー2To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' A match here replaces any earlier mTxtBox.
                            mTxtBox = txtダミー2From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txtダミー2From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txtダミー2From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txtダミー2From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txtダミー2To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 53 gives 53 and 54.
                    txtダミー2To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lblダミー2.Text = gudt項目Data(lngCount).mstrName

                    lblダミー2.Visible = True
                    lblダミー2NmFrom.Visible = True
                    txtダミー2From.Visible = True
                    cboダミー2From.Visible = True

                    lblダミー2.Enabled = True
                    lblダミー2NmFrom.Enabled = True
                    txtダミー2From.Enabled = True
                    cboダミー2From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lblダミー2NmTo.Visible = True
                        lblダミー2から.Visible = True
                        txtダミー2To.Visible = True
                        cboダミー2To.Visible = True
                        lblダミー2NmTo.Enabled = True
                        lblダミー2から.Enabled = True
                        txtダミー2To.Enabled = True
                        ' The To side is enabled only with the range flag on.
                        cboダミー2To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lblダミー2Note.Visible = True
                        lblダミー2Note.Enabled = True
                        lblダミー2Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lblダミー2NmFrom.Visible = False
                        lblダミー2NmFrom.Enabled = False
                        lblダミー2NmTo.Visible = False
                        lblダミー2NmTo.Enabled = False
                    End If
                    ' Only the limits are set; no default text.
                    txtダミー2From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txtダミー2To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txtダミー2From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' Only the limits are applied.
                    txtダミー2To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

                ' This is the last criterion case. Loop values above it match nothing.
                Case C_ダミー3 'ダミー3
                    ' Same handling again: layout from the settings, no default text.
                    If gudt項目Data(lngCount).mintFlag <> M_Lng_ON Then Continue For
                    lblダミー3.Left = gudt項目Data(lngCount).mintPosX
                    txtダミー3From.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblダミー3から.Left = gudt項目Data(lngCount).mintPosX + C_Left_B
                    txtダミー3To.Left = gudt項目Data(lngCount).mintPosX + C_Left_C

                    lblダミー3.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txtダミー3From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lblダミー3から.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    txtダミー3To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    lblダミー3NmFrom.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblダミー3NmTo.Left = gudt項目Data(lngCount).mintPosX + C_Left_C
                    lblダミー3Note.Left = gudt項目Data(lngCount).mintPosX + C_Left_A
                    lblダミー3NmFrom.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lblダミー3NmTo.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    lblダミー3Note.Top = gudt項目Data(lngCount).mintPosY + C_Top_B
                    cboダミー3From.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cboダミー3To.Top = gudt項目Data(lngCount).mintPosY + C_Top_A
                    cboダミー3From.Left = gudt項目Data(lngCount).mintPosX + C_Left_E
                    cboダミー3To.Left = gudt項目Data(lngCount).mintPosX + C_Left_F

                    '2004/09/01 add　開始
                    '初期店舗がある場合、ボックスを非表示対応
                    If gintIni処理店舗 = 99999 Then
                        If gudt項目Data(lngCount).mintIndex = 1 Then
                            ' Being the highest case, a match here keeps mTxtBox, since no later
                            ' case can replace it.
                            mTxtBox = txtダミー3From
                        End If
                    Else
                        If gudt項目Data(lngCount).mintIndex = 3 Then
                            mTxtBox = txtダミー3From
                        End If
                    End If
                    '2004/09/01 add　終了

                    txtダミー3From.TabIndex = gudt項目Data(lngCount).mintIndex
                    txtダミー3From.TabStop = gudt項目Data(lngCount).mintTabStop
                    ' Same paired tab index.
                    txtダミー3To.TabIndex = gudt項目Data(lngCount).mintIndex + 1
                    ' Example: index 55 gives 55 and 56.
                    txtダミー3To.TabStop = gudt項目Data(lngCount).mintTabStop

                    lblダミー3.Text = gudt項目Data(lngCount).mstrName

                    lblダミー3.Visible = True
                    lblダミー3NmFrom.Visible = True
                    txtダミー3From.Visible = True
                    cboダミー3From.Visible = True

                    lblダミー3.Enabled = True
                    lblダミー3NmFrom.Enabled = True
                    txtダミー3From.Enabled = True
                    cboダミー3From.Enabled = True

                    If gudt項目Data(lngCount).mintToTxtFlag = M_Lng_ON Then
                        lblダミー3NmTo.Visible = True
                        lblダミー3から.Visible = True
                        txtダミー3To.Visible = True
                        cboダミー3To.Visible = True
                        lblダミー3NmTo.Enabled = True
                        lblダミー3から.Enabled = True
                        txtダミー3To.Enabled = True
                        ' The To side is enabled only in this branch.
                        cboダミー3To.Enabled = True
                    End If

                    ' Same note handling.
                    If gudt項目Data(lngCount).mintNoteFlag = M_Lng_ON Then
                        lblダミー3Note.Visible = True
                        lblダミー3Note.Enabled = True
                        lblダミー3Note.Text = gudt項目Data(lngCount).mstrNoteContents
                        lblダミー3NmFrom.Visible = False
                        lblダミー3NmFrom.Enabled = False
                        lblダミー3NmTo.Visible = False
                        lblダミー3NmTo.Enabled = False
                    End If
                    ' Only the limits are set; no default text.
                    txtダミー3From.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txtダミー3To.NnsMaxByte = gudt項目Data(lngCount).mintNnsMaxByte
                    txtダミー3From.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte
                    ' Only the limits are applied, and the criterion loop then moves on or ends.
                    txtダミー3To.MaxLength = gudt項目Data(lngCount).mintNnsMaxByte

            End Select

        Next

        ' C_RBNGROUPCOUNT sets how many group entries are visited, starting at 1. Only entries 1
        ' and 2 have a case, so a count above 2 adds no groups, and a count of 0 or less skips
        ' every group. gudtラジオボタン項目Data is only indexed inside a matching case.
        For lngCount = 1 To C_RBNGROUPCOUNT
            ' Each case reads only its own entry of gudtラジオボタン項目Data, so the two groups are
            ' configured independently.
            Select Case lngCount
                ' The first group maps to gbxMain1 and the buttons whose names end in _1.
                Case 1
                    ' A group whose flag is off is left untouched, not hidden, and none of its
                    ' buttons is checked here.
                    If gudtラジオボタン項目Data(lngCount).mintFlag = M_Lng_ON Then

                        ' The group is shown before its contents are set, so its text, buttons and
                        ' bounds may change while it is already visible.
                        gbxMain1.Visible = True
                        gbxMain1.Enabled = True
                        ' The first button of the group is checked as the default selection before
                        ' any button flag is read, regardless of mintRbnFlag1. In Windows Forms,
                        ' checking an auto-check radio button clears the others in the same
                        ' container.
                        rbn1_1.Checked = True

                        ' The caption comes from field 2 of the group's definition line.
                        gbxMain1.Text = gudtラジオボタン項目Data(lngCount).mstrGbxNm

                        ' Each button is labelled and shown only when its own flag is on. A button
                        ' whose flag is off keeps its designer text and state.
                        If gudtラジオボタン項目Data(lngCount).mintRbnFlag1 = M_Lng_ON Then
                            ' The label comes from field 5 of the definition line, the first
                            ' button's name.
                            rbn1_1.Text = gudtラジオボタン項目Data(lngCount).mstrRbnNm1
                            rbn1_1.Enabled = True
                            rbn1_1.Visible = True
                        End If
                        If gudtラジオボタン項目Data(lngCount).mintRbnFlag2 = M_Lng_ON Then
                            ' The second button's label comes from field 8.
                            rbn2_1.Text = gudtラジオボタン項目Data(lngCount).mstrRbnNm2
                            rbn2_1.Enabled = True
                            rbn2_1.Visible = True
                        End If
                        If gudtラジオボタン項目Data(lngCount).mintRbnFlag3 = M_Lng_ON Then
                            ' The third button's label comes from field 11.
                            rbn3_1.Text = gudtラジオボタン項目Data(lngCount).mstrRbnNm3
                            rbn3_1.Enabled = True
                            rbn3_1.Visible = True
                        End If
                        If gudtラジオボタン項目Data(lngCount).mintRbnFlag4 = M_Lng_ON Then
                            ' The fourth button's label comes from field 14.
                            rbn4_1.Text = gudtラジオボタン項目Data(lngCount).mstrRbnNm4
                            rbn4_1.Enabled = True
                            rbn4_1.Visible = True
                        End If
                        ' Position and size are applied last, in one call, so the group's bounds
                        ' come entirely from the settings. The buttons are not moved here, so the
                        ' configured width and height must leave room for them.
                        gbxMain1.SetBounds(gudtラジオボタン項目Data(lngCount).mintLocationX, gudtラジオボタン項目Data(lngCount).mintLocationY, gudtラジオボタン項目Data(lngCount).mintSizeWidth, gudtラジオボタン項目Data(lngCount).mintSizeHeight)
                    End If

                ' The second group maps to gbxMain2 and the buttons whose names end in _2.
                Case 2
                    ' The second group follows the same rules as the first, reading entry 2 of
                    ' gudtラジオボタン項目Data.
                    If gudtラジオボタン項目Data(lngCount).mintFlag = M_Lng_ON Then

                        ' As in the first group, it is made visible before its contents are set.
                        gbxMain2.Visible = True
                        gbxMain2.Enabled = True
                        ' As in the first group, the first button is checked before the flags are
                        ' read, whatever mintRbnFlag1 says.
                        rbn1_2.Checked = True

                        ' Field 2 of the second group's line gives this caption.
                        gbxMain2.Text = gudtラジオボタン項目Data(lngCount).mstrGbxNm

                        ' Buttons whose flags are off keep their designer text and state.
                        If gudtラジオボタン項目Data(lngCount).mintRbnFlag1 = M_Lng_ON Then
                            ' Fields 5, 8, 11 and 14 of the second line label these buttons in
                            ' order.
                            rbn1_2.Text = gudtラジオボタン項目Data(lngCount).mstrRbnNm1
                            rbn1_2.Enabled = True
                            rbn1_2.Visible = True
                        End If
                        If gudtラジオボタン項目Data(lngCount).mintRbnFlag2 = M_Lng_ON Then
                            rbn2_2.Text = gudtラジオボタン項目Data(lngCount).mstrRbnNm2
                            rbn2_2.Enabled = True
                            rbn2_2.Visible = True
                        End If
                        If gudtラジオボタン項目Data(lngCount).mintRbnFlag3 = M_Lng_ON Then
                            rbn3_2.Text = gudtラジオボタン項目Data(lngCount).mstrRbnNm3
                            rbn3_2.Enabled = True
                            rbn3_2.Visible = True
                        End If
                        If gudtラジオボタン項目Data(lngCount).mintRbnFlag4 = M_Lng_ON Then
                            rbn4_2.Text = gudtラジオボタン項目Data(lngCount).mstrRbnNm4
                            rbn4_2.Enabled = True
                            ' After the four buttons, the bounds call that follows applies fields
                            ' 15 to 18, for example 10, 200, 300 and 60 for x, y, width and
                            ' height.
                            rbn4_2.Visible = True
                        End If
                        ' The second group's bounds are likewise applied last and come entirely
                        ' from the settings.
                        gbxMain2.SetBounds(gudtラジオボタン項目Data(lngCount).mintLocationX, gudtラジオボタン項目Data(lngCount).mintLocationY, gudtラジオボタン項目Data(lngCount).mintSizeWidth, gudtラジオボタン項目Data(lngCount).mintSizeHeight)
                    End If
            End Select
        Next
    End Sub
End Class
