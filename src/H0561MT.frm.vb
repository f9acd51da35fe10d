' Sets up a range-search screen from data. The routine reads three shared arrays: gudt項目Data,
' gudtチェックボックス項目Data and gudtラジオボックス項目Data. It turns their elements into captions, tab order,
' input limits, positions and visibility on this form's controls. It first copies the screen title
' into gHeaderTitle, then lets Select Case match each field row from C_店舗 through gintMax項目 to
' that row's own controls, and last places the 対象範囲 radio group. The arrays must be filled before
' this runs, because every caption, coordinate and limit is copied from them unchanged. Most rows
' share one layout: caption, From box, optional combo, から label, To box and combo, plus optional
' labels under the boxes, and each Case sets only the controls its row has.
Partial Public Class mFrmH0561MT
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Lays out the search form from gudt項目Data. Element C_タイトル supplies the screen title, and
	''' elements C_店舗 to gintMax項目 each drive one field row. Controls are only ever made visible
	''' here, never hidden. A row whose mintFlag is not 1, or a To side whose mintToTxtFlag is not
	''' 1, keeps whatever visibility it already had.
	''' </summary>
	Private Sub sub画面項目セット処理()

		' Serves both as the index into gudt項目Data and as the Select Case key, so each pass lays
		' out the row whose constant equals the current index. If gintMax項目 is below C_店舗, the
		' loop body never runs and no row is touched.
		Dim intClass項目No As Integer

		'===名称セット処理
		gHeaderTitle = RTrim(gudt項目Data(C_タイトル).mstrMemo1)

		'===各テキストボックスの名称とフラグ取得
		For intClass項目No = C_店舗 To gintMax項目

			' With binds the current element, so every leading-dot member below reads this row's
			' settings. The If tests inside each Case index the same element again through
			' gudt項目Data(intClass項目No), so they read the same mintFlag.
			With gudt項目Data(intClass項目No)

				' An index in the loop range that matches no Case leaves the form unchanged. If
				' two C_ constants ever held the same value, only the first matching Case would
				' run, because Select Case stops at its first match.
				Select Case intClass項目No

					' The store row uses the full layout: caption, From and To text boxes, a combo
					' beside each box, the から label between them and a description label under
					' each box.
					Case C_店舗
						' Only the value 1 lays the row out. With 0 or any other value the whole
						' Case body is skipped, so the caption, tab order, length limits and
						' positions also stay as they were, not just the visibility.
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lbl店舗.Text = .mstrName
							' Each row takes two consecutive tab slots from mintIndex: the From
							' box gets 2n-1 and the To box gets 2n. With mintIndex 3, From is tab
							' index 5 and To is 6. Rows therefore tab in mintIndex order whatever
							' their screen position, and two rows sharing a mintIndex would get
							' the same indexes.
							txt店舗F.TabIndex = (.mintIndex * 2) - 1
							' Both boxes of a row take the same mintTabStop value, so the data
							' cannot make only one side reachable by Tab.
							txt店舗F.TabStop = .mintTabStop
							txt店舗T.TabIndex = (.mintIndex * 2)
							txt店舗T.TabStop = .mintTabStop
							' One value, mintNnsMaxByte, feeds both the NnsMaxByte property and
							' the standard MaxLength, which WinForms counts in characters. Both
							' sides of the range get the same limits.
							txt店舗F.NnsMaxByte = .mintNnsMaxByte
							txt店舗F.MaxLength = .mintNnsMaxByte
							txt店舗T.NnsMaxByte = .mintNnsMaxByte
							txt店舗T.MaxLength = .mintNnsMaxByte
							' Every control in the row gets the row's Y coordinate, so they share
							' one line. Only the horizontal offsets below tell them apart.
							lbl店舗.Top = .mintPosY
							txt店舗F.Top = .mintPosY
							cbo店舗F.Top = .mintPosY
							lbl店舗から.Top = .mintPosY
							txt店舗T.Top = .mintPosY
							cbo店舗T.Top = .mintPosY
							' Columns are the row's X plus fixed offsets C_Left_A through
							' C_Left_E, so changing mintPosX in the data moves the whole row
							' together. For example, with mintPosX 100 the From box lands at 100 +
							' C_Left_A and the To box at 100 + C_Left_D.
							lbl店舗.Left = .mintPosX
							txt店舗F.Left = .mintPosX + C_Left_A
							cbo店舗F.Left = .mintPosX + C_Left_B
							lbl店舗から.Left = .mintPosX + C_Left_C
							txt店舗T.Left = .mintPosX + C_Left_D
							cbo店舗T.Left = .mintPosX + C_Left_E
							' The description labels sit C_Top_A below the row and take the same X
							' as the box above them. The From label lines up under the From box
							' and the To label under the To box.
							lbl店舗F.Top = .mintPosY + C_Top_A
							lbl店舗T.Top = .mintPosY + C_Top_A
							lbl店舗F.Left = .mintPosX + C_Left_A
							lbl店舗T.Left = .mintPosX + C_Left_D
							' Both description labels are emptied on every layout pass, so any
							' text set on them before this routine does not show with the newly
							' placed row.
							lbl店舗F.Text = Nothing
							lbl店舗T.Text = Nothing
							' The caption, From box, From combo and From label come on as soon as
							' mintFlag is 1. The から label and the whole To side also need
							' mintToTxtFlag.
							lbl店舗.Visible = True
							txt店舗F.Visible = True
							cbo店舗F.Visible = True
							lbl店舗F.Visible = True
							' When mintToTxtFlag is not 1 the row acts as a single-value field.
							' The To box has still received its tab index, length limit and
							' position above; only its visibility, and that of its combo, label
							' and から label, is left alone.
							If .mintToTxtFlag = 1 Then
								lbl店舗から.Visible = True
								txt店舗T.Visible = True
								cbo店舗T.Visible = True
								lbl店舗T.Visible = True
							End If
						End If

					' The department row uses the same full layout as the store row, with its own
					' controls.
					Case C_部門
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lbl部門.Text = .mstrName
							txt部門F.TabIndex = (.mintIndex * 2) - 1
							txt部門F.TabStop = .mintTabStop
							txt部門T.TabIndex = (.mintIndex * 2)
							txt部門T.TabStop = .mintTabStop
							txt部門F.NnsMaxByte = .mintNnsMaxByte
							txt部門F.MaxLength = .mintNnsMaxByte
							txt部門T.NnsMaxByte = .mintNnsMaxByte
							txt部門T.MaxLength = .mintNnsMaxByte
							lbl部門.Top = .mintPosY
							txt部門F.Top = .mintPosY
							cbo部門F.Top = .mintPosY
							lbl部門から.Top = .mintPosY
							txt部門T.Top = .mintPosY
							cbo部門T.Top = .mintPosY
							lbl部門.Left = .mintPosX
							txt部門F.Left = .mintPosX + C_Left_A
							cbo部門F.Left = .mintPosX + C_Left_B
							lbl部門から.Left = .mintPosX + C_Left_C
							txt部門T.Left = .mintPosX + C_Left_D
							cbo部門T.Left = .mintPosX + C_Left_E
							lbl部門F.Top = .mintPosY + C_Top_A
							lbl部門T.Top = .mintPosY + C_Top_A
							lbl部門F.Left = .mintPosX + C_Left_A
							lbl部門T.Left = .mintPosX + C_Left_D
							lbl部門F.Text = Nothing
							lbl部門T.Text = Nothing
							lbl部門.Visible = True
							txt部門F.Visible = True
							cbo部門F.Visible = True
							lbl部門F.Visible = True
							If .mintToTxtFlag = 1 Then
								lbl部門から.Visible = True
								txt部門T.Visible = True
								cbo部門T.Visible = True
								lbl部門T.Visible = True
							End If
						End If

					' The purchase row uses the same full layout, with combos and description
					' labels.
					Case C_仕入
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lbl仕入.Text = .mstrName
							txt仕入F.TabIndex = (.mintIndex * 2) - 1
							txt仕入F.TabStop = .mintTabStop
							txt仕入T.TabIndex = (.mintIndex * 2)
							txt仕入T.TabStop = .mintTabStop
							txt仕入F.NnsMaxByte = .mintNnsMaxByte
							txt仕入F.MaxLength = .mintNnsMaxByte
							txt仕入T.NnsMaxByte = .mintNnsMaxByte
							txt仕入T.MaxLength = .mintNnsMaxByte
							lbl仕入.Top = .mintPosY
							txt仕入F.Top = .mintPosY
							cbo仕入F.Top = .mintPosY
							lbl仕入から.Top = .mintPosY
							txt仕入T.Top = .mintPosY
							cbo仕入T.Top = .mintPosY
							lbl仕入.Left = .mintPosX
							txt仕入F.Left = .mintPosX + C_Left_A
							cbo仕入F.Left = .mintPosX + C_Left_B
							lbl仕入から.Left = .mintPosX + C_Left_C
							txt仕入T.Left = .mintPosX + C_Left_D
							cbo仕入T.Left = .mintPosX + C_Left_E
							lbl仕入F.Top = .mintPosY + C_Top_A
							lbl仕入T.Top = .mintPosY + C_Top_A
							lbl仕入F.Left = .mintPosX + C_Left_A
							lbl仕入T.Left = .mintPosX + C_Left_D
							lbl仕入F.Text = Nothing
							lbl仕入T.Text = Nothing
							lbl仕入.Visible = True
							txt仕入F.Visible = True
							cbo仕入F.Visible = True
							lbl仕入F.Visible = True
							If .mintToTxtFlag = 1 Then
								lbl仕入から.Visible = True
								txt仕入T.Visible = True
								cbo仕入T.Visible = True
								lbl仕入T.Visible = True
							End If
						End If

					' C_メーカー drives the controls named メーカ, without the long vowel mark, in the
					' same full layout.
					Case C_メーカー
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lblメーカ.Text = .mstrName
							txtメーカF.TabIndex = (.mintIndex * 2) - 1
							txtメーカF.TabStop = .mintTabStop
							txtメーカT.TabIndex = (.mintIndex * 2)
							txtメーカT.TabStop = .mintTabStop
							txtメーカF.NnsMaxByte = .mintNnsMaxByte
							txtメーカF.MaxLength = .mintNnsMaxByte
							txtメーカT.NnsMaxByte = .mintNnsMaxByte
							txtメーカT.MaxLength = .mintNnsMaxByte
							lblメーカ.Top = .mintPosY
							txtメーカF.Top = .mintPosY
							cboメーカF.Top = .mintPosY
							lblメーカから.Top = .mintPosY
							txtメーカT.Top = .mintPosY
							cboメーカT.Top = .mintPosY
							lblメーカ.Left = .mintPosX
							txtメーカF.Left = .mintPosX + C_Left_A
							cboメーカF.Left = .mintPosX + C_Left_B
							lblメーカから.Left = .mintPosX + C_Left_C
							txtメーカT.Left = .mintPosX + C_Left_D
							cboメーカT.Left = .mintPosX + C_Left_E
							lblメーカF.Top = .mintPosY + C_Top_A
							lblメーカT.Top = .mintPosY + C_Top_A
							lblメーカF.Left = .mintPosX + C_Left_A
							lblメーカT.Left = .mintPosX + C_Left_D
							lblメーカF.Text = Nothing
							lblメーカT.Text = Nothing
							lblメーカ.Visible = True
							txtメーカF.Visible = True
							cboメーカF.Visible = True
							lblメーカF.Visible = True
							If .mintToTxtFlag = 1 Then
								lblメーカから.Visible = True
								txtメーカT.Visible = True
								cboメーカT.Visible = True
								lblメーカT.Visible = True
							End If
						End If

					' The class row uses the same full layout as the store row.
					Case C_クラス
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lblクラス.Text = .mstrName
							txtクラスF.TabIndex = (.mintIndex * 2) - 1
							txtクラスF.TabStop = .mintTabStop
							txtクラスT.TabIndex = (.mintIndex * 2)
							txtクラスT.TabStop = .mintTabStop
							txtクラスF.NnsMaxByte = .mintNnsMaxByte
							txtクラスF.MaxLength = .mintNnsMaxByte
							txtクラスT.NnsMaxByte = .mintNnsMaxByte
							txtクラスT.MaxLength = .mintNnsMaxByte
							lblクラス.Top = .mintPosY
							txtクラスF.Top = .mintPosY
							cboクラスF.Top = .mintPosY
							lblクラスから.Top = .mintPosY
							txtクラスT.Top = .mintPosY
							cboクラスT.Top = .mintPosY
							lblクラス.Left = .mintPosX
							txtクラスF.Left = .mintPosX + C_Left_A
							cboクラスF.Left = .mintPosX + C_Left_B
							lblクラスから.Left = .mintPosX + C_Left_C
							txtクラスT.Left = .mintPosX + C_Left_D
							cboクラスT.Left = .mintPosX + C_Left_E
							lblクラスF.Top = .mintPosY + C_Top_A
							lblクラスT.Top = .mintPosY + C_Top_A
							lblクラスF.Left = .mintPosX + C_Left_A
							lblクラスT.Left = .mintPosX + C_Left_D
							lblクラスF.Text = Nothing
							lblクラスT.Text = Nothing
							lblクラス.Visible = True
							txtクラスF.Visible = True
							cboクラスF.Visible = True
							lblクラスF.Visible = True
							If .mintToTxtFlag = 1 Then
								lblクラスから.Visible = True
								txtクラスT.Visible = True
								cboクラスT.Visible = True
								lblクラスT.Visible = True
							End If
						End If

					' The report row has no combos and no description labels. Only the caption,
					' the two text boxes and the から label are set, and C_Left_B, C_Left_E and
					' C_Top_A are not used here.
					Case C_レポート
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lblレポート.Text = .mstrName
							txtレポートF.TabIndex = (.mintIndex * 2) - 1
							txtレポートF.TabStop = .mintTabStop
							txtレポートT.TabIndex = (.mintIndex * 2)
							txtレポートT.TabStop = .mintTabStop
							txtレポートF.NnsMaxByte = .mintNnsMaxByte
							txtレポートF.MaxLength = .mintNnsMaxByte
							txtレポートT.NnsMaxByte = .mintNnsMaxByte
							txtレポートT.MaxLength = .mintNnsMaxByte
							lblレポート.Top = .mintPosY
							txtレポートF.Top = .mintPosY
							lblレポートから.Top = .mintPosY
							txtレポートT.Top = .mintPosY
							lblレポート.Left = .mintPosX
							txtレポートF.Left = .mintPosX + C_Left_A
							lblレポートから.Left = .mintPosX + C_Left_C
							txtレポートT.Left = .mintPosX + C_Left_D
							lblレポート.Visible = True
							txtレポートF.Visible = True
							If .mintToTxtFlag = 1 Then
								lblレポートから.Visible = True
								txtレポートT.Visible = True
							End If
						End If

					' The product row has description labels under its boxes but no combos. Its
					' texts are cleared as in the full layout, while C_Left_B and C_Left_E stay
					' unused.
					Case C_商品
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lbl商品.Text = .mstrName
							txt商品F.TabIndex = (.mintIndex * 2) - 1
							txt商品F.TabStop = .mintTabStop
							txt商品T.TabIndex = (.mintIndex * 2)
							txt商品T.TabStop = .mintTabStop
							txt商品F.NnsMaxByte = .mintNnsMaxByte
							txt商品F.MaxLength = .mintNnsMaxByte
							txt商品T.NnsMaxByte = .mintNnsMaxByte
							txt商品T.MaxLength = .mintNnsMaxByte
							lbl商品.Top = .mintPosY
							txt商品F.Top = .mintPosY
							lbl商品から.Top = .mintPosY
							txt商品T.Top = .mintPosY
							lbl商品.Left = .mintPosX
							txt商品F.Left = .mintPosX + C_Left_A
							lbl商品から.Left = .mintPosX + C_Left_C
							txt商品T.Left = .mintPosX + C_Left_D
							lbl商品F.Top = .mintPosY + C_Top_A
							lbl商品T.Top = .mintPosY + C_Top_A
							lbl商品F.Left = .mintPosX + C_Left_A
							lbl商品T.Left = .mintPosX + C_Left_D
							lbl商品F.Text = Nothing
							lbl商品T.Text = Nothing
							lbl商品.Visible = True
							txt商品F.Visible = True
							lbl商品F.Visible = True
							If .mintToTxtFlag = 1 Then
								lbl商品から.Visible = True
								txt商品T.Visible = True
								lbl商品T.Visible = True
							End If
						End If

					' The person-in-charge row uses the full layout, with combos and description
					' labels.
					Case C_担当者
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lbl担当者.Text = .mstrName
							txt担当者F.TabIndex = (.mintIndex * 2) - 1
							txt担当者F.TabStop = .mintTabStop
							txt担当者T.TabIndex = (.mintIndex * 2)
							txt担当者T.TabStop = .mintTabStop
							txt担当者F.NnsMaxByte = .mintNnsMaxByte
							txt担当者F.MaxLength = .mintNnsMaxByte
							txt担当者T.NnsMaxByte = .mintNnsMaxByte
							txt担当者T.MaxLength = .mintNnsMaxByte
							lbl担当者.Top = .mintPosY
							txt担当者F.Top = .mintPosY
							cbo担当者F.Top = .mintPosY
							lbl担当者から.Top = .mintPosY
							txt担当者T.Top = .mintPosY
							cbo担当者T.Top = .mintPosY
							lbl担当者.Left = .mintPosX
							txt担当者F.Left = .mintPosX + C_Left_A
							cbo担当者F.Left = .mintPosX + C_Left_B
							lbl担当者から.Left = .mintPosX + C_Left_C
							txt担当者T.Left = .mintPosX + C_Left_D
							cbo担当者T.Left = .mintPosX + C_Left_E
							lbl担当者F.Top = .mintPosY + C_Top_A
							lbl担当者T.Top = .mintPosY + C_Top_A
							lbl担当者F.Left = .mintPosX + C_Left_A
							lbl担当者T.Left = .mintPosX + C_Left_D
							lbl担当者F.Text = Nothing
							lbl担当者T.Text = Nothing
							lbl担当者.Visible = True
							txt担当者F.Visible = True
							cbo担当者F.Visible = True
							lbl担当者F.Visible = True
							If .mintToTxtFlag = 1 Then
								lbl担当者から.Visible = True
								txt担当者T.Visible = True
								cbo担当者T.Visible = True
								lbl担当者T.Visible = True
							End If
						End If

					' The shelf-number row, like the report row, has text boxes only, with no
					' combos and no description labels.
					Case C_棚番号
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lbl棚番号.Text = .mstrName
							txt棚番号F.TabIndex = (.mintIndex * 2) - 1
							txt棚番号F.TabStop = .mintTabStop
							txt棚番号T.TabIndex = (.mintIndex * 2)
							txt棚番号T.TabStop = .mintTabStop
							txt棚番号F.NnsMaxByte = .mintNnsMaxByte
							txt棚番号F.MaxLength = .mintNnsMaxByte
							txt棚番号T.NnsMaxByte = .mintNnsMaxByte
							txt棚番号T.MaxLength = .mintNnsMaxByte
							lbl棚番号.Top = .mintPosY
							txt棚番号F.Top = .mintPosY
							lbl棚番号から.Top = .mintPosY
							txt棚番号T.Top = .mintPosY
							lbl棚番号.Left = .mintPosX
							txt棚番号F.Left = .mintPosX + C_Left_A
							lbl棚番号から.Left = .mintPosX + C_Left_C
							txt棚番号T.Left = .mintPosX + C_Left_D
							lbl棚番号.Visible = True
							txt棚番号F.Visible = True
							If .mintToTxtFlag = 1 Then
								lbl棚番号から.Visible = True
								txt棚番号T.Visible = True
							End If
						End If

					' The registration-date row has combos but no description labels, so no
					' C_Top_A offset is applied and no label text is cleared.
					Case C_登録日付
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lbl登録日付.Text = .mstrName
							txt登録日付F.TabIndex = (.mintIndex * 2) - 1
							txt登録日付F.TabStop = .mintTabStop
							txt登録日付T.TabIndex = (.mintIndex * 2)
							txt登録日付T.TabStop = .mintTabStop
							txt登録日付F.NnsMaxByte = .mintNnsMaxByte
							txt登録日付F.MaxLength = .mintNnsMaxByte
							txt登録日付T.NnsMaxByte = .mintNnsMaxByte
							txt登録日付T.MaxLength = .mintNnsMaxByte
							lbl登録日付.Top = .mintPosY
							txt登録日付F.Top = .mintPosY
							cbo登録日付F.Top = .mintPosY
							lbl登録日付から.Top = .mintPosY
							txt登録日付T.Top = .mintPosY
							cbo登録日付T.Top = .mintPosY
							lbl登録日付.Left = .mintPosX
							txt登録日付F.Left = .mintPosX + C_Left_A
							cbo登録日付F.Left = .mintPosX + C_Left_B
							lbl登録日付から.Left = .mintPosX + C_Left_C
							txt登録日付T.Left = .mintPosX + C_Left_D
							cbo登録日付T.Left = .mintPosX + C_Left_E
							lbl登録日付.Visible = True
							txt登録日付F.Visible = True
							cbo登録日付F.Visible = True
							If .mintToTxtFlag = 1 Then
								lbl登録日付から.Visible = True
								txt登録日付T.Visible = True
								cbo登録日付T.Visible = True
							End If
						End If


					' The last-sale row follows the registration-date pattern: combos on both
					' sides and no description labels.
					Case C_最終売上
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lbl最終売上.Text = .mstrName
							txt最終売上F.TabIndex = (.mintIndex * 2) - 1
							txt最終売上F.TabStop = .mintTabStop
							txt最終売上T.TabIndex = (.mintIndex * 2)
							txt最終売上T.TabStop = .mintTabStop
							txt最終売上F.NnsMaxByte = .mintNnsMaxByte
							txt最終売上F.MaxLength = .mintNnsMaxByte
							txt最終売上T.NnsMaxByte = .mintNnsMaxByte
							txt最終売上T.MaxLength = .mintNnsMaxByte
							lbl最終売上.Top = .mintPosY
							txt最終売上F.Top = .mintPosY
							cbo最終売上F.Top = .mintPosY
							lbl最終売上から.Top = .mintPosY
							txt最終売上T.Top = .mintPosY
							cbo最終売上T.Top = .mintPosY
							lbl最終売上.Left = .mintPosX
							txt最終売上F.Left = .mintPosX + C_Left_A
							cbo最終売上F.Left = .mintPosX + C_Left_B
							lbl最終売上から.Left = .mintPosX + C_Left_C
							txt最終売上T.Left = .mintPosX + C_Left_D
							cbo最終売上T.Left = .mintPosX + C_Left_E
							lbl最終売上.Visible = True
							txt最終売上F.Visible = True
							cbo最終売上F.Visible = True
							If .mintToTxtFlag = 1 Then
								lbl最終売上から.Visible = True
								txt最終売上T.Visible = True
								cbo最終売上T.Visible = True
							End If
						End If

					' The item-number row uses the full layout, including the labels under the
					' boxes.
					Case C_品番
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lbl品番.Text = .mstrName
							txt品番F.TabIndex = (.mintIndex * 2) - 1
							txt品番F.TabStop = .mintTabStop
							txt品番T.TabIndex = (.mintIndex * 2)
							txt品番T.TabStop = .mintTabStop
							txt品番F.NnsMaxByte = .mintNnsMaxByte
							txt品番F.MaxLength = .mintNnsMaxByte
							txt品番T.NnsMaxByte = .mintNnsMaxByte
							txt品番T.MaxLength = .mintNnsMaxByte
							lbl品番.Top = .mintPosY
							txt品番F.Top = .mintPosY
							cbo品番F.Top = .mintPosY
							lbl品番から.Top = .mintPosY
							txt品番T.Top = .mintPosY
							cbo品番T.Top = .mintPosY
							lbl品番.Left = .mintPosX
							txt品番F.Left = .mintPosX + C_Left_A
							cbo品番F.Left = .mintPosX + C_Left_B
							lbl品番から.Left = .mintPosX + C_Left_C
							txt品番T.Left = .mintPosX + C_Left_D
							cbo品番T.Left = .mintPosX + C_Left_E
							lbl品番F.Top = .mintPosY + C_Top_A
							lbl品番T.Top = .mintPosY + C_Top_A
							lbl品番F.Left = .mintPosX + C_Left_A
							lbl品番T.Left = .mintPosX + C_Left_D
							lbl品番F.Text = Nothing
							lbl品番T.Text = Nothing
							lbl品番.Visible = True
							txt品番F.Visible = True
							cbo品番F.Visible = True
							lbl品番F.Visible = True
							If .mintToTxtFlag = 1 Then
								lbl品番から.Visible = True
								txt品番T.Visible = True
								cbo品番T.Visible = True
								lbl品番T.Visible = True
							End If
						End If

					' The colour row uses the full layout, with combos and description labels.
					Case C_カラー
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lblカラー.Text = .mstrName
							txtカラーF.TabIndex = (.mintIndex * 2) - 1
							txtカラーF.TabStop = .mintTabStop
							txtカラーT.TabIndex = (.mintIndex * 2)
							txtカラーT.TabStop = .mintTabStop
							txtカラーF.NnsMaxByte = .mintNnsMaxByte
							txtカラーF.MaxLength = .mintNnsMaxByte
							txtカラーT.NnsMaxByte = .mintNnsMaxByte
							txtカラーT.MaxLength = .mintNnsMaxByte
							lblカラー.Top = .mintPosY
							txtカラーF.Top = .mintPosY
							cboカラーF.Top = .mintPosY
							lblカラーから.Top = .mintPosY
							txtカラーT.Top = .mintPosY
							cboカラーT.Top = .mintPosY
							lblカラー.Left = .mintPosX
							txtカラーF.Left = .mintPosX + C_Left_A
							cboカラーF.Left = .mintPosX + C_Left_B
							lblカラーから.Left = .mintPosX + C_Left_C
							txtカラーT.Left = .mintPosX + C_Left_D
							cboカラーT.Left = .mintPosX + C_Left_E
							lblカラーF.Top = .mintPosY + C_Top_A
							lblカラーT.Top = .mintPosY + C_Top_A
							lblカラーF.Left = .mintPosX + C_Left_A
							lblカラーT.Left = .mintPosX + C_Left_D
							lblカラーF.Text = Nothing
							lblカラーT.Text = Nothing
							lblカラー.Visible = True
							txtカラーF.Visible = True
							cboカラーF.Visible = True
							lblカラーF.Visible = True
							If .mintToTxtFlag = 1 Then
								lblカラーから.Visible = True
								txtカラーT.Visible = True
								cboカラーT.Visible = True
								lblカラーT.Visible = True
							End If
						End If

					' The size row uses the full layout, with combos and description labels.
					Case C_サイズ
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lblサイズ.Text = .mstrName
							txtサイズF.TabIndex = (.mintIndex * 2) - 1
							txtサイズF.TabStop = .mintTabStop
							txtサイズT.TabIndex = (.mintIndex * 2)
							txtサイズT.TabStop = .mintTabStop
							txtサイズF.NnsMaxByte = .mintNnsMaxByte
							txtサイズF.MaxLength = .mintNnsMaxByte
							txtサイズT.NnsMaxByte = .mintNnsMaxByte
							txtサイズT.MaxLength = .mintNnsMaxByte
							lblサイズ.Top = .mintPosY
							txtサイズF.Top = .mintPosY
							cboサイズF.Top = .mintPosY
							lblサイズから.Top = .mintPosY
							txtサイズT.Top = .mintPosY
							cboサイズT.Top = .mintPosY
							lblサイズ.Left = .mintPosX
							txtサイズF.Left = .mintPosX + C_Left_A
							cboサイズF.Left = .mintPosX + C_Left_B
							lblサイズから.Left = .mintPosX + C_Left_C
							txtサイズT.Left = .mintPosX + C_Left_D
							cboサイズT.Left = .mintPosX + C_Left_E
							lblサイズF.Top = .mintPosY + C_Top_A
							lblサイズT.Top = .mintPosY + C_Top_A
							lblサイズF.Left = .mintPosX + C_Left_A
							lblサイズT.Left = .mintPosX + C_Left_D
							lblサイズF.Text = Nothing
							lblサイズT.Text = Nothing
							lblサイズ.Visible = True
							txtサイズF.Visible = True
							cboサイズF.Visible = True
							lblサイズF.Visible = True
							If .mintToTxtFlag = 1 Then
								lblサイズから.Visible = True
								txtサイズT.Visible = True
								cboサイズT.Visible = True
								lblサイズT.Visible = True
							End If
						End If

					' The maker-name row is a single-box field: one text box, no から label and no
					' To side. mintToTxtFlag is never read for it.
					Case C_メーカー名称
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lblメーカー名称.Text = .mstrName
							' Only the odd slot 2n-1 is taken here. The even slot 2n that a range
							' row would use stays free, so tab order still follows mintIndex.
							txtメーカー名称.TabIndex = (.mintIndex * 2) - 1
							txtメーカー名称.TabStop = .mintTabStop
							txtメーカー名称.NnsMaxByte = .mintNnsMaxByte
							txtメーカー名称.MaxLength = .mintNnsMaxByte
							lblメーカー名称.Top = .mintPosY
							txtメーカー名称.Top = .mintPosY
							lblメーカー名称.Left = .mintPosX
							txtメーカー名称.Left = .mintPosX + C_Left_A
							lblメーカー名称.Visible = True
							txtメーカー名称.Visible = True
						End If

					' The quick-stock row has text boxes only, laid out like the report and
					' shelf-number rows.
					Case C_速報在庫
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lbl速報在庫.Text = .mstrName
							txt速報在庫F.TabIndex = (.mintIndex * 2) - 1
							txt速報在庫F.TabStop = .mintTabStop
							txt速報在庫T.TabIndex = (.mintIndex * 2)
							txt速報在庫T.TabStop = .mintTabStop
							txt速報在庫F.NnsMaxByte = .mintNnsMaxByte
							txt速報在庫F.MaxLength = .mintNnsMaxByte
							txt速報在庫T.NnsMaxByte = .mintNnsMaxByte
							txt速報在庫T.MaxLength = .mintNnsMaxByte
							lbl速報在庫.Top = .mintPosY
							txt速報在庫F.Top = .mintPosY
							lbl速報在庫から.Top = .mintPosY
							txt速報在庫T.Top = .mintPosY
							lbl速報在庫.Left = .mintPosX
							txt速報在庫F.Left = .mintPosX + C_Left_A
							lbl速報在庫から.Left = .mintPosX + C_Left_C
							txt速報在庫T.Left = .mintPosX + C_Left_D
							lbl速報在庫.Visible = True
							txt速報在庫F.Visible = True
							If .mintToTxtFlag = 1 Then
								lbl速報在庫から.Visible = True
								txt速報在庫T.Visible = True
							End If
						End If

					' The season row uses the full layout, with combos and description labels.
					Case C_季節
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lbl季節.Text = .mstrName
							txt季節F.TabIndex = (.mintIndex * 2) - 1
							txt季節F.TabStop = .mintTabStop
							txt季節T.TabIndex = (.mintIndex * 2)
							txt季節T.TabStop = .mintTabStop
							txt季節F.NnsMaxByte = .mintNnsMaxByte
							txt季節F.MaxLength = .mintNnsMaxByte
							txt季節T.NnsMaxByte = .mintNnsMaxByte
							txt季節T.MaxLength = .mintNnsMaxByte
							lbl季節.Top = .mintPosY
							txt季節F.Top = .mintPosY
							cbo季節F.Top = .mintPosY
							lbl季節から.Top = .mintPosY
							txt季節T.Top = .mintPosY
							cbo季節T.Top = .mintPosY
							lbl季節.Left = .mintPosX
							txt季節F.Left = .mintPosX + C_Left_A
							cbo季節F.Left = .mintPosX + C_Left_B
							lbl季節から.Left = .mintPosX + C_Left_C
							txt季節T.Left = .mintPosX + C_Left_D
							cbo季節T.Left = .mintPosX + C_Left_E
							lbl季節F.Top = .mintPosY + C_Top_A
							lbl季節T.Top = .mintPosY + C_Top_A
							lbl季節F.Left = .mintPosX + C_Left_A
							lbl季節T.Left = .mintPosX + C_Left_D
							lbl季節F.Text = Nothing
							lbl季節T.Text = Nothing
							lbl季節.Visible = True
							txt季節F.Visible = True
							cbo季節F.Visible = True
							lbl季節F.Visible = True
							If .mintToTxtFlag = 1 Then
								lbl季節から.Visible = True
								txt季節T.Visible = True
								cbo季節T.Visible = True
								lbl季節T.Visible = True
							End If
						End If

					' The colour-name row is a From/To pair of text boxes with no combos and no
					' description labels.
					Case C_カラー名称
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lblカラー名称.Text = .mstrName
							txtカラー名称F.TabIndex = (.mintIndex * 2) - 1
							txtカラー名称F.TabStop = .mintTabStop
							txtカラー名称T.TabIndex = (.mintIndex * 2)
							txtカラー名称T.TabStop = .mintTabStop
							txtカラー名称F.NnsMaxByte = .mintNnsMaxByte
							txtカラー名称F.MaxLength = .mintNnsMaxByte
							txtカラー名称T.NnsMaxByte = .mintNnsMaxByte
							txtカラー名称T.MaxLength = .mintNnsMaxByte
							lblカラー名称.Top = .mintPosY
							txtカラー名称F.Top = .mintPosY
							lblカラー名称から.Top = .mintPosY
							txtカラー名称T.Top = .mintPosY
							lblカラー名称.Left = .mintPosX
							txtカラー名称F.Left = .mintPosX + C_Left_A
							lblカラー名称から.Left = .mintPosX + C_Left_C
							txtカラー名称T.Left = .mintPosX + C_Left_D
							lblカラー名称.Visible = True
							txtカラー名称F.Visible = True
							If .mintToTxtFlag = 1 Then
								lblカラー名称から.Visible = True
								txtカラー名称T.Visible = True
							End If
						End If

					' The size-name row has the same text-box-only layout as the colour-name row.
					Case C_サイズ名称
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lblサイズ名称.Text = .mstrName
							txtサイズ名称F.TabIndex = (.mintIndex * 2) - 1
							txtサイズ名称F.TabStop = .mintTabStop
							txtサイズ名称T.TabIndex = (.mintIndex * 2)
							txtサイズ名称T.TabStop = .mintTabStop
							txtサイズ名称F.NnsMaxByte = .mintNnsMaxByte
							txtサイズ名称F.MaxLength = .mintNnsMaxByte
							txtサイズ名称T.NnsMaxByte = .mintNnsMaxByte
							txtサイズ名称T.MaxLength = .mintNnsMaxByte
							lblサイズ名称.Top = .mintPosY
							txtサイズ名称F.Top = .mintPosY
							lblサイズ名称から.Top = .mintPosY
							txtサイズ名称T.Top = .mintPosY
							lblサイズ名称.Left = .mintPosX
							txtサイズ名称F.Left = .mintPosX + C_Left_A
							lblサイズ名称から.Left = .mintPosX + C_Left_C
							txtサイズ名称T.Left = .mintPosX + C_Left_D
							lblサイズ名称.Visible = True
							txtサイズ名称F.Visible = True
							If .mintToTxtFlag = 1 Then
								lblサイズ名称から.Visible = True
								txtサイズ名称T.Visible = True
							End If
						End If

					' The tax-exemption row uses the full layout and is the last Case. Any index
					' past it, up to gintMax項目, matches nothing.
					Case C_免税区分
						If gudt項目Data(intClass項目No).mintFlag = 1 Then
							lbl免税区分.Text = .mstrName
							txt免税区分F.TabIndex = (.mintIndex * 2) - 1
							txt免税区分F.TabStop = .mintTabStop
							txt免税区分T.TabIndex = (.mintIndex * 2)
							txt免税区分T.TabStop = .mintTabStop
							txt免税区分F.NnsMaxByte = .mintNnsMaxByte
							txt免税区分F.MaxLength = .mintNnsMaxByte
							txt免税区分T.NnsMaxByte = .mintNnsMaxByte
							txt免税区分T.MaxLength = .mintNnsMaxByte
							lbl免税区分.Top = .mintPosY
							txt免税区分F.Top = .mintPosY
							cbo免税区分F.Top = .mintPosY
							lbl免税区分から.Top = .mintPosY
							txt免税区分T.Top = .mintPosY
							cbo免税区分T.Top = .mintPosY
							lbl免税区分.Left = .mintPosX
							txt免税区分F.Left = .mintPosX + C_Left_A
							cbo免税区分F.Left = .mintPosX + C_Left_B
							lbl免税区分から.Left = .mintPosX + C_Left_C
							txt免税区分T.Left = .mintPosX + C_Left_D
							cbo免税区分T.Left = .mintPosX + C_Left_E
							lbl免税区分F.Top = .mintPosY + C_Top_A
							lbl免税区分T.Top = .mintPosY + C_Top_A
							lbl免税区分F.Left = .mintPosX + C_Left_A
							lbl免税区分T.Left = .mintPosX + C_Left_D
							lbl免税区分F.Text = Nothing
							lbl免税区分T.Text = Nothing
							lbl免税区分.Visible = True
							txt免税区分F.Visible = True
							cbo免税区分F.Visible = True
							lbl免税区分F.Visible = True
							If .mintToTxtFlag = 1 Then
								lbl免税区分から.Visible = True
								txt免税区分T.Visible = True
								cbo免税区分T.Visible = True
								lbl免税区分T.Visible = True
							End If
						End If
				End Select
			End With
		Next

		'チェックボックスの項目設定
		With gudtチェックボックス項目Data(C_チェック1)
			If .mintFlag = 1 Then

			End If
		End With

		With gudtチェックボックス項目Data(C_チェック2)
			If .mintFlag = 1 Then

			End If
		End With

		'ラジオボックス
		With gudtラジオボックス項目Data(C_ラジオ1)
			' The group box is shown, enabled and given its caption from mstrGbxNm only when
			' mintFlag is 1. Otherwise those three properties keep their current values.
			If .mintFlag = 1 Then
				gbx対象範囲.Visible = True
				gbx対象範囲.Enabled = True
				gbx対象範囲.Text = .mstrGbxNm
				' Each radio button has its own Boolean flag, caption and coordinates, so any
				' subset of the three can appear. A button whose flag is False keeps its current
				' visibility, text and place.
				If .mblnchkNm1Flag = True Then
					rbn商品売上.Visible = True
					rbn商品売上.Text = .mstrchkNm1
					rbn商品売上.Top = .mintchkNm1_Y
					rbn商品売上.Left = .mintchkNm1_X
				End If
				If .mblnchkNm2Flag = True Then
					rbn商品のみ.Visible = True
					rbn商品のみ.Text = .mstrchkNm2
					rbn商品のみ.Top = .mintchkNm2_Y
					rbn商品のみ.Left = .mintchkNm2_X
				End If
				If .mblnchkNm3Flag = True Then
					rbn売上のみ.Visible = True
					rbn売上のみ.Text = .mstrchkNm3
					rbn売上のみ.Top = .mintchkNm3_Y
					rbn売上のみ.Left = .mintchkNm3_X
				End If
			End If
		End With
		' SetBounds runs outside the mintFlag test. The group box is moved and resized from
		' mintLocationX, mintLocationY, mintSizeWidth and mintSizeHeight whether or not it was
		' turned on above, so these four fields need usable values in every case.
		gbx対象範囲.SetBounds(gudtラジオボックス項目Data(C_ラジオ1).mintLocationX, _
						   gudtラジオボックス項目Data(C_ラジオ1).mintLocationY, _
						   gudtラジオボックス項目Data(C_ラジオ1).mintSizeWidth, _
						   gudtラジオボックス項目Data(C_ラジオ1).mintSizeHeight)

		With gudtラジオボックス項目Data(C_ラジオ2)
			If .mintFlag = 1 Then

			End If
		End With

		' The length test comes before any read of C_ラジオ3. That element is indexed only when the
		' array holds exactly four entries, and with any other length it is never touched.
		If gudtラジオボックス項目Data.Length = 4 Then
			With gudtラジオボックス項目Data(C_ラジオ3)
				If .mintFlag = 1 Then

				End If
			End With
		End If
	End Sub

End Class
