' Builds the SQL filter fragment for item selection from the form's paired From/To text boxes. For
' each condition item flagged in gudt項目Data, it reads the matching From and To boxes and appends
' either an equality or a BETWEEN clause on a column of alias A. An item is skipped when its range
' covers the item's full default span. Numeric fields are converted with CInt or CLng and embedded
' as literals, while text fields are quoted with each single quote doubled. Any clause that is
' added starts with " AND ", so the result reads as a continuation of an existing condition rather
' than as a standalone WHERE body.
Option Strict Off
Option Explicit On

Partial Public Class mFrmH0561MT
	Inherits System.Windows.Forms.Form

#Region "ユーザー関数 (Where文作成)"
	''' <summary>
	''' 商品選択のSQL文を戻す関数
	''' </summary>
	''' <returns>WHERE句文字列(先頭に" WHERE "は含まない)</returns>
	Private Function Fnc商品_Where() As String
		' Starts empty, so if no flagged item adds a clause the function returns "".
		Dim strWhere As String = ""

		' Items are visited in index order from 1 to gintMax項目, so the clauses appear in that
		' order. An index that matches no Case constant adds nothing.
		For i As Integer = 1 To gintMax項目
			' Only items whose mintFlag is exactly 1 take part; any other value leaves the item
			' out of the filter entirely.
			If gudt項目Data(i).mintFlag = 1 Then
				' Each Case follows the same three-way rule: the full default range adds no
				' clause, an equal pair or a mintToTxtFlag of 0 adds "= From", and anything else
				' adds "BETWEEN From AND To".
				Select Case i
					'店舗-----------------------------------------------------------------------------------------------------
					Case C_店舗
						' From 0 with To 99999 is the unrestricted store range, so the empty Then
						' branch adds nothing. CInt raises an exception on blank or non-numeric
						' text, and that exception leaves this function without returning a
						' string.
						If CInt(Me.txt店舗F.Text) = 0 And CInt(Me.txt店舗T.Text) = 99999 Then
						ElseIf CInt(Me.txt店舗F.Text) = CInt(Me.txt店舗T.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							' Example: From "100" and To "100" append " AND  A.TENPO = 100". When
							' mintToTxtFlag is 0 the To box is ignored, and this equality is used
							' even if To holds a different value.
							strWhere = strWhere & " AND " & " A.TENPO" & " = " & CInt(Me.txt店舗F.Text)
						Else
							' Example: From "100" and To "200" append " AND  A.TENPO BETWEEN 100
							' AND 200". The values are written into the SQL text as literals, not
							' passed as parameters.
							strWhere = strWhere & " AND " & " A.TENPO" & " BETWEEN " & CInt(Me.txt店舗F.Text) & " AND " & CInt(Me.txt店舗T.Text)
						End If
						'部門-----------------------------------------------------------------------------------------------------
					Case C_部門
						' Each item compares against its own upper sentinel, here 9999, so a To
						' value of 99999 would not count as unrestricted for departments.
						If CInt(Me.txt部門F.Text) = 0 And CInt(Me.txt部門T.Text) = 9999 Then
						ElseIf CInt(Me.txt部門F.Text) = CInt(Me.txt部門T.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.BUMON" & " = " & CInt(Me.txt部門F.Text)
						Else
							strWhere = strWhere & " AND " & " A.BUMON" & " BETWEEN " & CInt(Me.txt部門F.Text) & " AND " & CInt(Me.txt部門T.Text)
						End If

						'仕入先--------------------------------------------------------------------------------------
					Case C_仕入
						If CInt(Me.txt仕入F.Text) = 0 And CInt(Me.txt仕入T.Text) = 999999 Then
						ElseIf CInt(Me.txt仕入F.Text) = CInt(Me.txt仕入T.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.SIIRE" & " = " & CInt(Me.txt仕入F.Text)
						Else
							strWhere = strWhere & " AND " & " A.SIIRE" & " BETWEEN " & CInt(Me.txt仕入F.Text) & " AND " & CInt(Me.txt仕入T.Text)
						End If

						'メーカー-----------------------------------------------------------------------------------
					Case C_メーカー
						' The maker sentinel 999999999 is still below the Integer maximum of
						' 2147483647, so CInt is enough here.
						If CInt(Me.txtメーカF.Text) = 0 And CInt(Me.txtメーカT.Text) = 999999999 Then
						ElseIf CInt(Me.txtメーカF.Text) = CInt(Me.txtメーカT.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.MAKER" & " = " & CInt(Me.txtメーカF.Text)
						Else
							strWhere = strWhere & " AND " & " A.MAKER" & " BETWEEN " & CInt(Me.txtメーカF.Text) & " AND " & CInt(Me.txtメーカT.Text)
						End If

						'クラス-------------------------------------------------------------------------------------------
					Case C_クラス
						If CInt(Me.txtクラスF.Text) = 0 And CInt(Me.txtクラスT.Text) = 9999 Then
						ElseIf CInt(Me.txtクラスF.Text) = CInt(Me.txtクラスT.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.CLASS" & " = " & CInt(Me.txtクラスF.Text)
						Else
							strWhere = strWhere & " AND " & " A.CLASS" & " BETWEEN " & CInt(Me.txtクラスF.Text) & " AND " & CInt(Me.txtクラスT.Text)
						End If

						'レポート------------------------------------------------------------------------------------------
					Case C_レポート
						If CInt(Me.txtレポートF.Text) = 0 And CInt(Me.txtレポートT.Text) = 9999 Then
						ElseIf CInt(Me.txtレポートF.Text) = CInt(Me.txtレポートT.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.REPOT" & " = " & CInt(Me.txtレポートF.Text)
						Else
							strWhere = strWhere & " AND " & " A.REPOT" & " BETWEEN " & CInt(Me.txtレポートF.Text) & " AND " & CInt(Me.txtレポートT.Text)
						End If
						'商品コード------------------------------------------------------------------------------------
					Case C_商品
						' Product codes use CLng because the 13-digit sentinel 9999999999999 is
						' larger than the Integer maximum; CInt would overflow on it.
						If CLng(Me.txt商品F.Text) = 0 And CLng(Me.txt商品T.Text) = 9999999999999 Then
						ElseIf CLng(Me.txt商品F.Text) = CLng(Me.txt商品T.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.CD   " & " = " & CLng(Me.txt商品F.Text)
						Else
							strWhere = strWhere & " AND " & " A.CD   " & " BETWEEN " & CLng(Me.txt商品F.Text) & " AND " & CLng(Me.txt商品T.Text)
						End If
						'担当者-----------------------------------------------------------------------------------------
					Case C_担当者
						' CLng is also used for staff codes, although the sentinel 99999 would fit
						' in an Integer.
						If CLng(Me.txt担当者F.Text) = 0 And CLng(Me.txt担当者T.Text) = 99999 Then
						ElseIf CLng(Me.txt担当者F.Text) = CLng(Me.txt担当者T.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.TANTO" & " = " & CLng(Me.txt担当者F.Text)
						Else
							strWhere = strWhere & " AND " & " A.TANTO" & " BETWEEN " & CLng(Me.txt担当者F.Text) & " AND " & CLng(Me.txt担当者T.Text)
						End If

						'棚番号-----------------------------------------------------------------------------------------------
					Case C_棚番号
						If CInt(Me.txt棚番号F.Text) = 0 And CInt(Me.txt棚番号T.Text) = 99999999 Then
						ElseIf CInt(Me.txt棚番号F.Text) = CInt(Me.txt棚番号T.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.TANABAN" & " = " & CInt(Me.txt棚番号F.Text)
						Else
							strWhere = strWhere & " AND " & " A.TANABAN" & " BETWEEN " & CInt(Me.txt棚番号F.Text) & " AND " & CInt(Me.txt棚番号T.Text)
						End If

						'登録日付---------------------------------------------------------------------
					Case C_登録日付
						' Slashes are stripped before conversion, so a "yyyy/mm/dd" entry becomes
						' an eight-digit integer that is compared with SETDATE. The span 0 to
						' 99999999 counts as unrestricted.
						If CInt(Replace(Me.txt登録日付F.Text, "/", "")) = 0 And CInt(Replace(Me.txt登録日付T.Text, "/", "")) = 99999999 Then
						ElseIf CInt(Replace(Me.txt登録日付F.Text, "/", "")) = CInt(Replace(Me.txt登録日付T.Text, "/", "")) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.SETDATE = " & CInt(Replace(Me.txt登録日付F.Text, "/", ""))
						Else
							strWhere = strWhere & " AND " & " A.SETDATE BETWEEN " & CInt(Replace(Me.txt登録日付F.Text, "/", "")) & " AND " & CInt(Replace(Me.txt登録日付T.Text, "/", ""))
						End If

						'最終売上日-----------------------------------------------------------------------------------------
					Case C_最終売上
						' The last-sale date follows the same slash-stripping rule and sentinel as
						' the registration date, but compares against UDATE.
						If CInt(Replace(Me.txt最終売上F.Text, "/", "")) = 0 And CInt(Replace(Me.txt最終売上T.Text, "/", "")) = 99999999 Then
						ElseIf CInt(Replace(Me.txt最終売上F.Text, "/", "")) = CInt(Replace(Me.txt最終売上T.Text, "/", "")) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.UDATE = " & CInt(Replace(Me.txt最終売上F.Text, "/", ""))
						Else
							strWhere = strWhere & " AND " & " A.UDATE BETWEEN " & CInt(Replace(Me.txt最終売上F.Text, "/", "")) & " AND " & CInt(Replace(Me.txt最終売上T.Text, "/", ""))
						End If

						'品番------------------------------------------------------------------
					Case C_品番
						' A blank From is replaced in the text box itself with one space. This
						' changes what the form shows and makes the value equal NVL's substitute
						' for null.
						If Me.txt品番F.Text.Trim = "" Then Me.txt品番F.Text = " "
						' Unlike the numeric items, this item has no full-range skip, so when it
						' is flagged it always adds a clause. The comparison uses the untrimmed
						' text.
						If Me.txt品番F.Text = Me.txt品番T.Text Or gudt項目Data(i).mintToTxtFlag = 0 Then
							' NVL maps a null HINBAN to ' ', so a blank From matches rows with no
							' part number. Doubling each single quote keeps the input inside the
							' string literal.
							strWhere = strWhere & " AND " & " NVL(A.HINBAN,' ')" & " = " & "'" & Replace(Me.txt品番F.Text, "'", "''") & "'"
						Else
							strWhere = strWhere & " AND " & " NVL(A.HINBAN,' ')" & " BETWEEN " & "'" & Replace(Me.txt品番F.Text, "'", "''") & "'" & " AND " & "'" & Replace(Me.txt品番T.Text, "'", "''") & "'"
						End If

						'カラーNO--------------------------------------------------------------------------------------------
					Case C_カラー
						If CInt(Me.txtカラーF.Text) = 0 And CInt(Me.txtカラーT.Text) = 9999 Then
						ElseIf CInt(Me.txtカラーF.Text) = CInt(Me.txtカラーT.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.COLONO" & " = " & CInt(Me.txtカラーF.Text)
						Else
							strWhere = strWhere & " AND " & " A.COLONO" & " BETWEEN " & CInt(Me.txtカラーF.Text) & " AND " & CInt(Me.txtカラーT.Text)
						End If
						'サイズ----------------------------------------------------------------------------------------------
					Case C_サイズ
						If CInt(Me.txtサイズF.Text) = 0 And CInt(Me.txtサイズT.Text) = 9999 Then
						ElseIf CInt(Me.txtサイズF.Text) = CInt(Me.txtサイズT.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.SIZENO" & " = " & CInt(Me.txtサイズF.Text)
						Else
							strWhere = strWhere & " AND " & " A.SIZENO" & " BETWEEN " & CInt(Me.txtサイズF.Text) & " AND " & CInt(Me.txtサイズT.Text)
						End If

						'速報在庫-------------------------------------------------------------------------
					Case C_速報在庫
						If CInt(Me.txt速報在庫F.Text) = 0 And CInt(Me.txt速報在庫T.Text) = 9999 Then
						ElseIf CInt(Me.txt速報在庫F.Text) = CInt(Me.txt速報在庫T.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.ZKOSU" & " = " & CInt(Me.txt速報在庫F.Text)
						Else
							strWhere = strWhere & " AND " & " A.ZKOSU" & " BETWEEN " & CInt(Me.txt速報在庫F.Text) & " AND " & CInt(Me.txt速報在庫T.Text)
						End If

						'季節-----------------------------------------------------------------------------------------------
					Case C_季節
						If CInt(Me.txt季節F.Text) = 0 And CInt(Me.txt季節T.Text) = 9999 Then
						ElseIf CInt(Me.txt季節F.Text) = CInt(Me.txt季節T.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.KISETU" & " = " & CInt(Me.txt季節F.Text)
						Else
							strWhere = strWhere & " AND " & " A.KISETU" & " BETWEEN " & CInt(Me.txt季節F.Text) & " AND " & CInt(Me.txt季節T.Text)
						End If

						'カラー----------------------------------------------------------------------------------
					Case C_カラー名称
						' Text range items treat a blank From with a To of "zzzzzzzzzz" as
						' unrestricted. Both sides are trimmed before they are compared and before
						' they are quoted.
						If Trim(Me.txtカラー名称F.Text) = "" And Trim(Me.txtカラー名称T.Text) = "zzzzzzzzzz" Then
						ElseIf Trim(Me.txtカラー名称F.Text) = Trim(Me.txtカラー名称T.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " NVL(A.COLOR,' ')" & " = " & "'" & Replace(Trim(Me.txtカラー名称F.Text), "'", "''") & "'"
						Else
							strWhere = strWhere & " AND " & " NVL(A.COLOR,' ')" & " BETWEEN " & "'" & Replace(Trim(Me.txtカラー名称F.Text), "'", "''") & "'" & " AND " & "'" & Replace(Trim(Me.txtカラー名称T.Text), "'", "''") & "'"
						End If

						'サイズ--------------------------------------------------------------------------
					Case C_サイズ名称
						If Trim(Me.txtサイズ名称F.Text) = "" And Trim(Me.txtサイズ名称T.Text) = "zzzzzzzzzz" Then
						ElseIf Trim(Me.txtサイズ名称F.Text) = Trim(Me.txtサイズ名称T.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " NVL(A.SSIZE,' ')" & " = " & "'" & Replace(Trim(Me.txtサイズ名称F.Text), "'", "''") & "'"
						Else
							strWhere = strWhere & " AND " & " NVL(A.SSIZE,' ')" & " BETWEEN " & "'" & Replace(Trim(Me.txtサイズ名称F.Text), "'", "''") & "'" & " AND " & "'" & Replace(Trim(Me.txtサイズ名称T.Text), "'", "''") & "'"
						End If

						'免税区分---------------------------------------------------------------------
					Case C_免税区分
						' The exemption category is a single digit, so 0 to 9 is its whole range
						' and adds no clause.
						If CInt(Me.txt免税区分F.Text) = 0 And CInt(Me.txt免税区分T.Text) = 9 Then
						ElseIf CInt(Me.txt免税区分F.Text) = CInt(Me.txt免税区分T.Text) Or gudt項目Data(i).mintToTxtFlag = 0 Then
							strWhere = strWhere & " AND " & " A.MENKUBN" & " = " & CInt(Me.txt免税区分F.Text)
						Else
							strWhere = strWhere & " AND " & " A.MENKUBN" & " BETWEEN " & CInt(Me.txt免税区分F.Text) & " AND " & CInt(Me.txt免税区分T.Text)
						End If
						'-----------------------------------------------------------------------------------
					Case Else
				End Select
			End If
		Next i
		' A non-empty result starts with " AND " and never includes the WHERE keyword.
		Return strWhere
	End Function
#End Region

End Class
