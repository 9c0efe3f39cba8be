' Builds the fixed layout of the record templates and writes saved option values back into a built
' tree. GetSoapw reduces a TemplateCategory to a one-letter code. CreateGroups lists the groups of
' a category, and CreateItems lists the items of one group, keyed by the category's numeric value
' and a group id that CreateGroups hands out. Each group and item carries its template and group
' ids, and SetOptionValue finds an option by matching template, group, item and option ids in that
' order. All members are Shared and keep no state, and the list builders return a new list on
' every call.
Imports System.Xml.Serialization

Namespace Models
	Partial Public Class EyeClinicTemplateUtility

		''' <summary>
		''' Maps a category to a letter by fixed sets: Template1, Template2 and Template11 give "S",
		''' Template9 gives "A", Template10 gives "W", and None gives an empty string. Every other
		''' value falls to "O", including any integer cast to the enum outside its named members;
		''' for example Template6 returns "O".
		''' </summary>
		Public Shared Function GetSoapw(ByVal category As TemplateCategory) As String
			' None is tested first so it never reaches the Else branch, and it is the only input
			' that yields an empty string.
			If category = Models.TemplateCategory.None Then Return String.Empty

			' This empty value is always replaced, because every branch below assigns c.
			Dim c As String
			c = String.Empty

			If category = TemplateCategory.Template1 OrElse _
				category = TemplateCategory.Template2 OrElse _
				category = TemplateCategory.Template11 Then

				c = "S"

			ElseIf category = TemplateCategory.Template9 Then

				c = "A"

			ElseIf category = TemplateCategory.Template10 Then

				c = "W"

			Else
				c = "O"
			End If

			Return c
		End Function

#Region "Group Template"

		''' <summary>
		''' Returns a new list of groups for a category, each built from the category, a numeric
		''' group id, a key string and a label. These group ids are the values CreateItems switches
		''' on for the same category, so an id changed here must be changed there too, or that group
		''' gets no items. A category with no Case, such as None, gives an empty list.
		''' </summary>
		Public Shared Function CreateGroups(ByVal category As TemplateCategory) As List(Of Group)
			Dim groups As New List(Of Group)
			Select Case category
				Case Models.TemplateCategory.Template1
					groups.Add(New Models.Group(category, 1, "Group01_01", "一般"))


				' Group 4 is added before group 1, so list order follows the Add calls rather than
				' the numeric ids, and 部位・発症 comes first.
				Case Models.TemplateCategory.Template2
					groups.Add(New Models.Group(category, 4, "Group02_04", "部位・発症"))

					groups.Add(New Models.Group(category, 1, "Group02_01", "環境"))


				' Template11 reuses key strings from the Group02 family, so its 環境 group has the
				' same key, id and label as Template2's and differs only in the category passed
				' in.
				Case Models.TemplateCategory.Template11
					groups.Add(New Models.Group(category, 2, "Group02_02", "主訴"))
					groups.Add(New Models.Group(category, 3, "Group02_03", "レンズ"))

					groups.Add(New Models.Group(category, 1, "Group02_01", "環境"))


				Case Models.TemplateCategory.Template3
					groups.Add(New Models.Group(category, 1, "Group03_01", "自覚検査値"))


				Case Models.TemplateCategory.Template4
					groups.Add(New Models.Group(category, 1, "Group04_01", "コンタクトレンズ"))


				Case Models.TemplateCategory.Template5
					groups.Add(New Models.Group(category, 1, "Group05_01", "眼鏡"))


				Case Models.TemplateCategory.Template6
					groups.Add(New Models.Group(category, 1, "Group06_01", "レフ"))
					groups.Add(New Models.Group(category, 2, "Group06_02", "ケラト <R>"))
					groups.Add(New Models.Group(category, 3, "Group06_03", "ケラト <L>"))
					groups.Add(New Models.Group(category, 4, "Group06_04", "眼圧"))


				' Template12's single group is numbered 13 under a Group07 key, after Template7's
				' ids 2 to 12, and CreateItems expects 13 for this category.
				Case Models.TemplateCategory.Template12
					groups.Add(New Models.Group(category, 13, "Group07_13", "診察所見①"))

				' Template7's group ids start at 2 and run to 12; there is no group 1.
				Case Models.TemplateCategory.Template7
					groups.Add(New Models.Group(category, 2, "Group07_02", "Conj"))
					groups.Add(New Models.Group(category, 3, "Group07_03", "Cornea"))
					groups.Add(New Models.Group(category, 4, "Group07_04", "Lid"))
					groups.Add(New Models.Group(category, 5, "Group07_05", "AC"))
					groups.Add(New Models.Group(category, 6, "Group07_06", "iris"))
					groups.Add(New Models.Group(category, 7, "Group07_07", "lens"))
					groups.Add(New Models.Group(category, 8, "Group07_08", "眼底"))
					groups.Add(New Models.Group(category, 9, "Group07_09", "Scheie"))
					groups.Add(New Models.Group(category, 10, "Group07_10", "DR"))
					groups.Add(New Models.Group(category, 11, "Group07_11", "maculopathy"))
					groups.Add(New Models.Group(category, 12, "Group07_12", "disc"))

				Case Models.TemplateCategory.Template8
					groups.Add(New Models.Group(category, 1, "Group08_01", "ゾーンクイックテスト"))
					groups.Add(New Models.Group(category, 2, "Group08_02", "色覚"))

				Case Models.TemplateCategory.Template9
					groups.Add(New Models.Group(category, 1, "Group09_01", "アセスメント"))

				Case Models.TemplateCategory.Template10
					groups.Add(New Models.Group(category, 1, "Group10_01", "美容"))

			End Select
			' The result is never Nothing, and a fresh list means a caller that changes it does
			' not affect later calls.
			Return groups
		End Function


#End Region

#Region "Item Template"

		''' <summary>
		''' Returns a new list of items for one group of one category. templateId is an Integer
		''' compared against TemplateCategory members, so callers pass the category's numeric value
		''' with a group id from CreateGroups. Each item receives the template and group ids, an
		''' item number, a key and a label. A pair with no Case, for example Template3 with group 2,
		''' gives an empty list. Item numbers are unique within each category below but repeat
		''' across categories.
		''' </summary>
		Public Shared Function CreateItems(ByVal templateId As Integer, ByVal groupId As Integer) As List(Of ItemBase)
			Dim items As New List(Of ItemBase)
			Select Case templateId

				Case Models.TemplateCategory.Template1
					Select Case groupId
						Case 1
							items.Add(New Models.Item1_01(templateId, groupId, 1, "Item1_01", "受診目的"))
					End Select


				' Template2 runs two Select blocks on the same groupId, and their Case values do
				' not overlap, so one call adds items from only one block. Group 4 yields items 14
				' and 15.
				Case Models.TemplateCategory.Template2
					Select Case groupId

						Case 4
							items.Add(New Models.Item2_14(templateId, groupId, 14, "Item2_14", "発症時期"))
							items.Add(New Models.Item2_15(templateId, groupId, 15, "Item2_15", "症状・主訴"))

						Case 9
							items.Add(New Models.Item2_16(templateId, groupId, 16, "Item2_16", "装用時間"))

					End Select
					Select Case groupId
						' Item2_09 is added first with number 9, then numbers 1 to 7, so list
						' order does not follow item number.
						Case 1
							items.Add(New Models.Item2_09(templateId, groupId, 9, "Item2_09", "装用時間"))
							items.Add(New Models.Item2_01(templateId, groupId, 1, "Item2_01", "DM"))
							items.Add(New Models.Item2_02(templateId, groupId, 2, "Item2_02", "HT"))
							items.Add(New Models.Item2_03(templateId, groupId, 3, "Item2_03", "driving"))
							items.Add(New Models.Item2_04(templateId, groupId, 4, "Item2_04", "Sports"))
							items.Add(New Models.Item2_05(templateId, groupId, 5, "Item2_05", "喫煙"))
							items.Add(New Models.Item2_06(templateId, groupId, 6, "Item2_06", "VDT"))
							items.Add(New Models.Item2_07(templateId, groupId, 7, "Item2_07", "その他"))
					End Select

				Case Models.TemplateCategory.Template11
					Select Case groupId

						' Group 1 starts with an Item2_16 instance numbered 9 under the key
						' Item2_16, followed by the Item11 types numbered 1 to 7. Groups 2 and 3
						' below reuse the Item2_10 to Item2_13 types.
						Case 1
							items.Add(New Models.Item2_16(templateId, groupId, 9, "Item2_16", "装用時間"))
							items.Add(New Models.Item11_01(templateId, groupId, 1, "Item11_01", "DM"))
							items.Add(New Models.Item11_02(templateId, groupId, 2, "Item11_02", "HT"))
							items.Add(New Models.Item11_03(templateId, groupId, 3, "Item11_03", "driving"))
							items.Add(New Models.Item11_04(templateId, groupId, 4, "Item11_04", "Sports"))
							items.Add(New Models.Item11_05(templateId, groupId, 5, "Item11_05", "喫煙"))
							items.Add(New Models.Item11_06(templateId, groupId, 6, "Item11_06", "VDT"))
							items.Add(New Models.Item11_07(templateId, groupId, 7, "Item11_07", "その他"))
					End Select

					Select Case groupId

						Case 2
							items.Add(New Models.Item2_10(templateId, groupId, 10, "Item2_10", "部位"))
							items.Add(New Models.Item2_11(templateId, groupId, 11, "Item2_11", "CL作成目的（受診目的）"))
					End Select

					Select Case groupId

						Case 3

							items.Add(New Models.Item2_12(templateId, groupId, 12, "Item2_12", "コンベンショナル"))
							items.Add(New Models.Item2_13(templateId, groupId, 13, "Item2_13", "ディスポ"))
					End Select
				Case Models.TemplateCategory.Template3
					Select Case groupId
						Case 1
							' Twelve items numbered 1 to 12, each number matching its key suffix.
							items.Add(New Models.Item3_01(templateId, groupId, 1, "Item3_01", "Vd"))
							items.Add(New Models.Item3_02(templateId, groupId, 2, "Item3_02", "Vs"))
							items.Add(New Models.Item3_03(templateId, groupId, 3, "Item3_03", "V<ｺﾒﾝﾄ>"))
							items.Add(New Models.Item3_04(templateId, groupId, 4, "Item3_04", "NVd"))
							items.Add(New Models.Item3_05(templateId, groupId, 5, "Item3_05", "NVs"))
							items.Add(New Models.Item3_06(templateId, groupId, 6, "Item3_06", "NV<ｺﾒﾝﾄ>"))
							items.Add(New Models.Item3_07(templateId, groupId, 7, "Item3_07", "JCLVd"))
							items.Add(New Models.Item3_08(templateId, groupId, 8, "Item3_08", "JCLVs"))
							items.Add(New Models.Item3_09(templateId, groupId, 9, "Item3_09", "JCLV<ｺﾒﾝﾄ>"))
							items.Add(New Models.Item3_10(templateId, groupId, 10, "Item3_10", "JBd"))
							items.Add(New Models.Item3_11(templateId, groupId, 11, "Item3_11", "JBs"))
							items.Add(New Models.Item3_12(templateId, groupId, 12, "Item3_12", "JBd<ｺﾒﾝﾄ>"))
					End Select
				Case Models.TemplateCategory.Template4
					Select Case groupId
						Case 1

							' Twenty-four items in six runs of four labels, and the run number
							' appears in the label text. Each item's number equals its key suffix;
							' for example Item4_13, number 13, opens the fourth run with 商品名 4.
							items.Add(New Models.Item4_01(templateId, groupId, 1, "Item4_01", "商品名 1"))
							items.Add(New Models.Item4_02(templateId, groupId, 2, "Item4_02", "CL視力 R1"))
							items.Add(New Models.Item4_03(templateId, groupId, 3, "Item4_03", "CL視力 L1"))
							items.Add(New Models.Item4_04(templateId, groupId, 4, "Item4_04", "CL視力 1 <ｺﾒﾝﾄ>"))
							items.Add(New Models.Item4_05(templateId, groupId, 5, "Item4_05", "商品名 2"))
							items.Add(New Models.Item4_06(templateId, groupId, 6, "Item4_06", "CL視力 R2"))
							items.Add(New Models.Item4_07(templateId, groupId, 7, "Item4_07", "CL視力 L2"))
							items.Add(New Models.Item4_08(templateId, groupId, 8, "Item4_08", "CL視力 2 <ｺﾒﾝﾄ>"))
							items.Add(New Models.Item4_09(templateId, groupId, 9, "Item4_09", "商品名 3"))
							items.Add(New Models.Item4_10(templateId, groupId, 10, "Item4_10", "CL視力 R3"))
							items.Add(New Models.Item4_11(templateId, groupId, 11, "Item4_11", "CL視力 L3"))
							items.Add(New Models.Item4_12(templateId, groupId, 12, "Item4_12", "CL視力 3 <ｺﾒﾝﾄ>"))
							items.Add(New Models.Item4_13(templateId, groupId, 13, "Item4_13", "商品名 4"))
							items.Add(New Models.Item4_14(templateId, groupId, 14, "Item4_14", "CL視力 R4"))
							items.Add(New Models.Item4_15(templateId, groupId, 15, "Item4_15", "CL視力 L4"))
							items.Add(New Models.Item4_16(templateId, groupId, 16, "Item4_16", "CL視力 4 <ｺﾒﾝﾄ>"))
							items.Add(New Models.Item4_17(templateId, groupId, 17, "Item4_17", "商品名 5"))
							items.Add(New Models.Item4_18(templateId, groupId, 18, "Item4_18", "CL視力 R5"))
							items.Add(New Models.Item4_19(templateId, groupId, 19, "Item4_19", "CL視力 L5"))
							items.Add(New Models.Item4_20(templateId, groupId, 20, "Item4_20", "CL視力 5 <ｺﾒﾝﾄ>"))
							items.Add(New Models.Item4_21(templateId, groupId, 21, "Item4_21", "商品名 6"))
							items.Add(New Models.Item4_22(templateId, groupId, 22, "Item4_22", "CL視力 R6"))
							items.Add(New Models.Item4_23(templateId, groupId, 23, "Item4_23", "CL視力 L6"))
							items.Add(New Models.Item4_24(templateId, groupId, 24, "Item4_24", "CL視力 6 <ｺﾒﾝﾄ>"))


					End Select
				Case Models.TemplateCategory.Template5
					Select Case groupId
						Case 1
							' Same layout as Template4: numbers 1 to 24 in six runs of four, so
							' Item5_21 opens the sixth run with the R6 label.
							items.Add(New Models.Item5_01(templateId, groupId, 1, "Item5_01", "眼鏡視力 R1"))
							items.Add(New Models.Item5_02(templateId, groupId, 2, "Item5_02", "眼鏡視力 L1"))
							items.Add(New Models.Item5_03(templateId, groupId, 3, "Item5_03", "PD/ADD 1"))
							items.Add(New Models.Item5_04(templateId, groupId, 4, "Item5_04", "眼鏡視力 1 <ｺﾒﾝﾄ>"))
							items.Add(New Models.Item5_05(templateId, groupId, 5, "Item5_05", "眼鏡視力 R2"))
							items.Add(New Models.Item5_06(templateId, groupId, 6, "Item5_06", "眼鏡視力 L2"))
							items.Add(New Models.Item5_07(templateId, groupId, 7, "Item5_07", "PD/ADD 2"))
							items.Add(New Models.Item5_08(templateId, groupId, 8, "Item5_08", "眼鏡視力 2 <ｺﾒﾝﾄ>"))
							items.Add(New Models.Item5_09(templateId, groupId, 9, "Item5_09", "眼鏡視力 R3"))
							items.Add(New Models.Item5_10(templateId, groupId, 10, "Item5_10", "眼鏡視力 L3"))
							items.Add(New Models.Item5_11(templateId, groupId, 11, "Item5_11", "PD/ADD 3"))
							items.Add(New Models.Item5_12(templateId, groupId, 12, "Item5_12", "眼鏡視力 3 <ｺﾒﾝﾄ>"))
							items.Add(New Models.Item5_13(templateId, groupId, 13, "Item5_13", "眼鏡視力 R4"))
							items.Add(New Models.Item5_14(templateId, groupId, 14, "Item5_14", "眼鏡視力 L4"))
							items.Add(New Models.Item5_15(templateId, groupId, 15, "Item5_15", "PD/ADD 4"))
							items.Add(New Models.Item5_16(templateId, groupId, 16, "Item5_16", "眼鏡視力 4 <ｺﾒﾝﾄ>"))
							items.Add(New Models.Item5_17(templateId, groupId, 17, "Item5_17", "眼鏡視力 R5"))
							items.Add(New Models.Item5_18(templateId, groupId, 18, "Item5_18", "眼鏡視力 L5"))
							items.Add(New Models.Item5_19(templateId, groupId, 19, "Item5_19", "PD/ADD 5"))
							items.Add(New Models.Item5_20(templateId, groupId, 20, "Item5_20", "眼鏡視力 5 <ｺﾒﾝﾄ>"))
							items.Add(New Models.Item5_21(templateId, groupId, 21, "Item5_21", "眼鏡視力 R6"))
							items.Add(New Models.Item5_22(templateId, groupId, 22, "Item5_22", "眼鏡視力 L6"))
							items.Add(New Models.Item5_23(templateId, groupId, 23, "Item5_23", "PD/ADD 6"))
							items.Add(New Models.Item5_24(templateId, groupId, 24, "Item5_24", "眼鏡視力 6 <ｺﾒﾝﾄ>"))

					End Select
				Case Models.TemplateCategory.Template6
					Select Case groupId

						Case 1

							' Template6 spreads 19 items over groups 1 to 4, and numbering
							' continues across groups: 1 to 4, 5 to 8, 9 to 12 and 13 to 19. An
							' item's number therefore identifies it within the whole category.
							items.Add(New Models.Item6_01(templateId, groupId, 1, "Item6_01", "レフ <R>"))
							items.Add(New Models.Item6_02(templateId, groupId, 2, "Item6_02", "レフ <L>"))
							items.Add(New Models.Item6_03(templateId, groupId, 3, "Item6_03", "レフ PD"))
							items.Add(New Models.Item6_04(templateId, groupId, 4, "Item6_04", "レフ <ｺﾒﾝﾄ>"))
					End Select
					Select Case groupId
						Case 2
							items.Add(New Models.Item6_05(templateId, groupId, 5, "Item6_05", "ケラト <R>1"))
							items.Add(New Models.Item6_06(templateId, groupId, 6, "Item6_06", "ケラト <R>2"))
							items.Add(New Models.Item6_07(templateId, groupId, 7, "Item6_07", "ケラト <R>AVE"))
							items.Add(New Models.Item6_08(templateId, groupId, 8, "Item6_08", "ケラト <R>A"))
					End Select
					Select Case groupId
						Case 3
							items.Add(New Models.Item6_09(templateId, groupId, 9, "Item6_09", "ケラト <L>1"))
							items.Add(New Models.Item6_10(templateId, groupId, 10, "Item6_10", "ケラト <L>2"))
							items.Add(New Models.Item6_11(templateId, groupId, 11, "Item6_11", "ケラト <L>AVE"))
							items.Add(New Models.Item6_12(templateId, groupId, 12, "Item6_12", "ケラト <L>A"))
					End Select
					Select Case groupId
						Case 4
							items.Add(New Models.Item6_13(templateId, groupId, 13, "Item6_13", "眼圧 R①"))
							items.Add(New Models.Item6_14(templateId, groupId, 14, "Item6_14", "眼圧 L①"))
							items.Add(New Models.Item6_15(templateId, groupId, 15, "Item6_15", "眼圧 ① 時間"))
							items.Add(New Models.Item6_16(templateId, groupId, 16, "Item6_16", "眼圧 R②"))
							items.Add(New Models.Item6_17(templateId, groupId, 17, "Item6_17", "眼圧 L②"))
							items.Add(New Models.Item6_18(templateId, groupId, 18, "Item6_18", "眼圧 ② 時間"))
							items.Add(New Models.Item6_19(templateId, groupId, 19, "Item6_19", "コメント"))
					End Select

				Case Models.TemplateCategory.Template12

					Select Case groupId

						Case 13

							' Group 13 holds nine Item7 types numbered 20 to 28. Number 20 also
							' appears in Template7 group 12, so an item number identifies an item
							' only together with its template id.
							items.Add(New Models.Item7_20(templateId, groupId, 20, "Item7_20", "Fitting<R>"))
							items.Add(New Models.Item7_21(templateId, groupId, 21, "Item7_21", "Fitting<L>"))
							items.Add(New Models.Item7_22(templateId, groupId, 22, "Item7_22", "Moving<R>"))
							items.Add(New Models.Item7_23(templateId, groupId, 23, "Item7_23", "Moving<L>"))
							items.Add(New Models.Item7_24(templateId, groupId, 24, "Item7_24", "Centering<R>"))
							items.Add(New Models.Item7_25(templateId, groupId, 25, "Item7_25", "Centering<L>"))
							items.Add(New Models.Item7_26(templateId, groupId, 26, "Item7_26", "BUT<R>"))
							items.Add(New Models.Item7_27(templateId, groupId, 27, "Item7_27", "BUT<L>"))
							items.Add(New Models.Item7_28(templateId, groupId, 28, "Item7_28", "患者への伝達事項"))

					End Select

				Case Models.TemplateCategory.Template7

					Select Case groupId

						' In Template7, items are numbered by a running count rather than by group
						' id. Group 2 gives item 1, group 5 gives items 4 to 8, and group 12 gives
						' items 18 to 20.
						Case 2
							items.Add(New Models.Item7_01(templateId, groupId, 1, "Item7_01", "Conj"))


						Case 3

							items.Add(New Models.Item7_02(templateId, groupId, 2, "Item7_02", "Cornea"))


						Case 4

							items.Add(New Models.Item7_03(templateId, groupId, 3, "Item7_03", "Lid"))


						Case 5
							items.Add(New Models.Item7_04(templateId, groupId, 4, "Item7_04", "AC"))
							items.Add(New Models.Item7_05(templateId, groupId, 5, "Item7_05", "cell <R>"))
							items.Add(New Models.Item7_06(templateId, groupId, 6, "Item7_06", "cell <L>"))
							items.Add(New Models.Item7_07(templateId, groupId, 7, "Item7_07", "flare <R>"))
							items.Add(New Models.Item7_08(templateId, groupId, 8, "Item7_08", "flare <L>"))


						Case 6

							items.Add(New Models.Item7_09(templateId, groupId, 9, "Item7_09", "iris"))


						Case 7
							items.Add(New Models.Item7_10(templateId, groupId, 10, "Item7_10", "lens"))


						Case 8
							items.Add(New Models.Item7_11(templateId, groupId, 11, "Item7_11", "眼底<R>"))
							items.Add(New Models.Item7_12(templateId, groupId, 12, "Item7_12", "眼底<L>"))

						Case 9

							items.Add(New Models.Item7_13(templateId, groupId, 13, "Item7_13", "Scheie"))

						Case 10
							items.Add(New Models.Item7_14(templateId, groupId, 14, "Item7_14", "DR <R>"))
							items.Add(New Models.Item7_15(templateId, groupId, 15, "Item7_15", "DR <L>"))

						Case 11
							items.Add(New Models.Item7_16(templateId, groupId, 16, "Item7_16", "maculopathy<R>"))
							items.Add(New Models.Item7_17(templateId, groupId, 17, "Item7_17", "maculopathy<L>"))

						Case 12
							items.Add(New Models.Item7_18(templateId, groupId, 18, "Item7_18", "disc<R>"))
							items.Add(New Models.Item7_19(templateId, groupId, 19, "Item7_19", "disc<L>"))
							' The Item7_33 type is given number 20, so here the key suffix and the
							' item number differ, unlike the items before it.
							items.Add(New Models.Item7_33(templateId, groupId, 20, "Item7_33", "コメント"))

					End Select

				Case Models.TemplateCategory.Template8

					Select Case groupId

						Case 1
							' Template8 items are numbered 29 to 32 rather than from 1, two per
							' group.
							items.Add(New Models.Item8_01(templateId, groupId, 29, "Item8_01", "ゾーンクイックテスト"))
							items.Add(New Models.Item8_02(templateId, groupId, 30, "Item8_02", "ゾーンクイックテスト<ｺﾒﾝﾄ>"))
						Case 2
							items.Add(New Models.Item8_03(templateId, groupId, 31, "Item8_03", "色覚"))
							items.Add(New Models.Item8_04(templateId, groupId, 32, "Item8_04", "色覚<ｺﾒﾝﾄ>"))
					End Select

				Case Models.TemplateCategory.Template9
					Select Case groupId

						Case 1
							items.Add(New Models.Item9_01(templateId, groupId, 1, "Item9_01", "アセスメント"))

					End Select

				Case Models.TemplateCategory.Template10
					Select Case groupId

						Case 1
							items.Add(New Models.Item10_01(templateId, groupId, 1, "Item10_01", "処置名"))
							items.Add(New Models.Item10_02(templateId, groupId, 2, "Item10_02", "料金"))

					End Select
			End Select
			' An unmatched template or group reaches here with the list still empty, so callers
			' get an empty list, never Nothing.
			Return items
		End Function
#End Region

		''' <summary>
		''' Writes one saved option value into a template tree. It walks templates, groups, items
		''' and options, skipping each entry whose Id differs from the matching id on objOption, so
		''' the value lands only where TemplateId, GroupId, ItemId and option Id all match. No loop
		''' stops after a match, so duplicate ids at any level all receive the value. If nothing
		''' matches, target is left unchanged.
		''' </summary>
		Public Shared Sub SetOptionValue(ByVal objOption As Models.Option, ByVal target As Models.TemplateList)
			For Each t In target
				If objOption.TemplateId <> t.Id Then Continue For
				For Each g In t.Groups
					If objOption.GroupId <> g.Id Then Continue For
					For Each i In g.Items
						If objOption.ItemId <> i.Id Then Continue For
						For Each o In i.Options
							If objOption.Id = o.Id Then
								' A Boolean is stored as Boolean, and any other value as its
								' string form, so an Integer 3 becomes "3". A Value of Nothing is
								' not Boolean, so it takes the ToString path and raises a
								' NullReferenceException.
								If TypeOf objOption.Value Is Boolean Then
									o.Value = CBool(objOption.Value)
								Else
									o.Value = objOption.Value.ToString
								End If
							End If
						Next
					Next
				Next
			Next
		End Sub

	End Class

End Namespace
