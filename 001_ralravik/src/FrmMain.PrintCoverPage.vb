' Draws a cover page on every PrintPage event that PrtCoverPage raises, working in millimetres and
' taking its text from the form's text boxes and several D_ settings. One horizontal offset, set
' by the paper size, the cover setting and D_TojiSC, is added to every x coordinate, so the whole
' layout moves together. Short fields are split into single characters and spread evenly over a
' fixed span. Longer fields get a font size reduced according to LblText's width, and date parts
' move left as their length grows. Guide marks and a demo label are added last, each only when its
' setting is on.
Partial Public Class FrmMain
	Inherits System.Windows.Forms.Form

	Private Sub PrtCoverPage_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrtCoverPage.PrintPage

		' LineL serves first as a font size and later as an x position in millimetres. NengoN
		' serves first as a one-millimetre vertical nudge and later as a loop counter.
		Dim i As Short, LineL As Short, TxtS As Short, TFlag As Short
		Dim CvCaption As String, CvChar As String
		Dim sChar(10) As String
		Dim NengoN As Short
		Dim BaseOffset As Short

		' Every coordinate and pen width below is in millimetres because of this unit.
		e.Graphics.PageUnit = GraphicsUnit.Millimeter
		Dim GPn As New Pen(Color.Black, 0.8) '枠用ペン設定

		' 210 mm is the width of an A4 page, so on A3 with D_CoverP = 1 the whole cover is drawn
		' one A4 width to the right.
		If D_PrintSizeC = "A3" And D_CoverP = 1 Then
			BaseOffset = 210
		End If

		'カバー挿入位置オフセット調整
		Select Case D_TojiSC
			Case 1
				BaseOffset += 5
			Case 2
				BaseOffset += 10
			Case 0
		End Select

		' This is the outer frame, 169 by 244 mm, drawn with the 0.8 mm pen. The pen width is then
		' reduced for the inner lines.
		e.Graphics.DrawRectangle(GPn, 21 + BaseOffset, 24, 169, 244)
		GPn.Width = 0.5
		e.Graphics.DrawLine(GPn, 64 + BaseOffset, 70, 155 + BaseOffset, 70)
		e.Graphics.DrawLine(GPn, 64 + BaseOffset, 243, 180 + BaseOffset, 243)

		GPn.Width = 0.2
		e.Graphics.DrawLine(GPn, 63 + BaseOffset, 102, 180 + BaseOffset, 102)
		e.Graphics.DrawLine(GPn, 63 + BaseOffset, 124, 180 + BaseOffset, 124)
		e.Graphics.DrawLine(GPn, 63 + BaseOffset, 146, 180 + BaseOffset, 146)
		e.Graphics.DrawLine(GPn, 63 + BaseOffset, 168, 180 + BaseOffset, 168)
		e.Graphics.DrawLine(GPn, 95 + BaseOffset, 190, 180 + BaseOffset, 190)
		e.Graphics.DrawLine(GPn, 95 + BaseOffset, 208, 180 + BaseOffset, 208)

		CvCaption = D_CoverF
		CvChar = txtTitle2.Text

		' Padding a single character to two keeps Len - 1 at least 1, so the later Step never
		' divides by zero. An empty text leaves both loops with nothing to do.
		If Len(CvChar) = 1 Then CvChar &= " "

		' This loop copies the text one character at a time into sChar by taking the first
		' character and cutting it off. TFlag then walks sChar in the same order.
		For i = 0 To Len(CvChar) - 1
			sChar(i) = Microsoft.VisualBasic.Left(CvChar, 1)
			CvChar = Microsoft.VisualBasic.Right(CvChar, Len(CvChar) - 1)
		Next

		TFlag = 0
		CvChar = txtTitle2.Text

		If Len(CvChar) = 1 Then CvChar &= " "
		' The step is a Double stored into the Short counter, so it is rounded to the nearest
		' value, with ties going to even. For example, with five characters and BaseOffset 0, 78 /
		' 4 = 19.5 rounds to 20, and the characters land at x = 64, 84, 104, 124 and 144.
		For i = (64 + BaseOffset) To (144 + BaseOffset) Step (78 / (Len(CvChar) - 1))
			PrtString(e.Graphics, sChar(TFlag), New Font(CvCaption, 24), Brushes.Black, i, 60)
			TFlag += 1
		Next i

		CvChar = txtKouNo.Text

		If Len(CvChar) = 1 Then CvChar &= " "
		For i = 0 To Len(CvChar) - 1
			sChar(i) = Microsoft.VisualBasic.Left(CvChar, 1)
			CvChar = Microsoft.VisualBasic.Right(CvChar, Len(CvChar) - 1)
		Next

		TFlag = 0
		CvChar = txtKouNo.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		' The same spreading is used over 35 to 54 mm. With three characters the step is 18 / 2 =
		' 9, giving x = 35, 44 and 53. A padded single character prints at 35, with its space at
		' 53.
		For i = (35 + BaseOffset) To (54 + BaseOffset) Step (18 / (Len(CvChar) - 1))
			PrtString(e.Graphics, sChar(TFlag), New Font(CvCaption, 14), Brushes.Black, i, 96)
			TFlag += 1
		Next i

		CvChar = txtKouName.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		For i = 0 To Len(CvChar) - 1
			sChar(i) = Microsoft.VisualBasic.Left(CvChar, 1)
			CvChar = Microsoft.VisualBasic.Right(CvChar, Len(CvChar) - 1)
		Next

		TFlag = 0
		CvChar = txtKouName.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		For i = (35 + BaseOffset) To (54 + BaseOffset) Step (18 / (Len(CvChar) - 1))
			PrtString(e.Graphics, sChar(TFlag), New Font(CvCaption, 14), Brushes.Black, i, 118)
			TFlag += 1
		Next i

		CvChar = txtKouKasyo.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		For i = 0 To Len(CvChar) - 1
			sChar(i) = Microsoft.VisualBasic.Left(CvChar, 1)
			CvChar = Microsoft.VisualBasic.Right(CvChar, Len(CvChar) - 1)
		Next

		TFlag = 0
		CvChar = txtKouKasyo.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		For i = (35 + BaseOffset) To (54 + BaseOffset) Step (18 / (Len(CvChar) - 1))
			PrtString(e.Graphics, sChar(TFlag), New Font(CvCaption, 14), Brushes.Black, i, 140)
			TFlag += 1
		Next i

		CvChar = txtKouAdd.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		For i = 0 To Len(CvChar) - 1
			sChar(i) = Microsoft.VisualBasic.Left(CvChar, 1)
			CvChar = Microsoft.VisualBasic.Right(CvChar, Len(CvChar) - 1)
		Next

		TFlag = 0
		CvChar = txtKouAdd.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		For i = (35 + BaseOffset) To (54 + BaseOffset) Step (18 / (Len(CvChar) - 1))
			PrtString(e.Graphics, sChar(TFlag), New Font(CvCaption, 14), Brushes.Black, i, 162)
			TFlag += 1
		Next i

		CvChar = txtKouki.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		For i = 0 To Len(CvChar) - 1
			sChar(i) = Microsoft.VisualBasic.Left(CvChar, 1)
			CvChar = Microsoft.VisualBasic.Right(CvChar, Len(CvChar) - 1)
		Next

		TFlag = 0
		CvChar = txtKouki.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		For i = (35 + BaseOffset) To (54 + BaseOffset) Step (18 / (Len(CvChar) - 1))
			PrtString(e.Graphics, sChar(TFlag), New Font(CvCaption, 14), Brushes.Black, i, 184)
			TFlag += 1
		Next i

		CvChar = txtSekou.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		For i = 0 To Len(CvChar) - 1
			sChar(i) = Microsoft.VisualBasic.Left(CvChar, 1)
			CvChar = Microsoft.VisualBasic.Right(CvChar, Len(CvChar) - 1)
		Next

		TFlag = 0
		CvChar = txtSekou.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		' This row uses a slightly wider span, 33 to 54 mm with a step of 19 / (Len - 1), on the
		' line at y = 237.
		For i = (33 + BaseOffset) To (54 + BaseOffset) Step (19 / (Len(CvChar) - 1))
			PrtString(e.Graphics, sChar(TFlag), New Font(CvCaption, 14), Brushes.Black, i, 237)
			TFlag += 1
		Next i

		CvChar = txtChaku.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		For i = 0 To Len(CvChar) - 1
			sChar(i) = Microsoft.VisualBasic.Left(CvChar, 1)
			CvChar = Microsoft.VisualBasic.Right(CvChar, Len(CvChar) - 1)
		Next

		TFlag = 0
		CvChar = txtChaku.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		' These two rows sit left of the date columns and use a 12-point font across 70 to 89 mm.
		For i = (70 + BaseOffset) To (89 + BaseOffset) Step (16 / (Len(CvChar) - 1))
			PrtString(e.Graphics, sChar(TFlag), New Font(CvCaption, 12), Brushes.Black, i, 185)
			TFlag += 1
		Next i


		CvChar = txtShun.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		For i = 0 To Len(CvChar) - 1
			sChar(i) = Microsoft.VisualBasic.Left(CvChar, 1)
			CvChar = Microsoft.VisualBasic.Right(CvChar, Len(CvChar) - 1)
		Next

		TFlag = 0
		CvChar = txtShun.Text

		If Len(CvChar) = 1 Then CvChar &= " "

		For i = (70 + BaseOffset) To (89 + BaseOffset) Step (16 / (Len(CvChar) - 1))
			PrtString(e.Graphics, sChar(TFlag), New Font(CvCaption, 12), Brushes.Black, i, 203)
			TFlag += 1
		Next i

		' The era text and the fixed year, month and day labels sit at set x positions. The
		' numbers themselves are placed further down by the length-based shift.
		PrtString(e.Graphics, txtNengo.Text, New Font(CvCaption, 12), Brushes.Black, 105 + BaseOffset, 185)
		PrtString(e.Graphics, "年", New Font(CvCaption, 12), Brushes.Black, 131 + BaseOffset, 185)
		PrtString(e.Graphics, "月", New Font(CvCaption, 12), Brushes.Black, 153 + BaseOffset, 185)
		PrtString(e.Graphics, "日", New Font(CvCaption, 12), Brushes.Black, 174 + BaseOffset, 185)
		PrtString(e.Graphics, txtNengo2.Text, New Font(CvCaption, 12), Brushes.Black, 105 + BaseOffset, 203)
		PrtString(e.Graphics, "年", New Font(CvCaption, 12), Brushes.Black, 131 + BaseOffset, 203)
		PrtString(e.Graphics, "月", New Font(CvCaption, 12), Brushes.Black, 153 + BaseOffset, 203)
		PrtString(e.Graphics, "日", New Font(CvCaption, 12), Brushes.Black, 174 + BaseOffset, 203)
		PrtString(e.Graphics, txtNengo1.Text, New Font(CvCaption, 12), Brushes.Black, 69 + BaseOffset, 96)
		PrtString(e.Graphics, txtNendo.Text, New Font(CvCaption, 12), Brushes.Black, 96 + BaseOffset, 96)

		' The rest of the text uses the D_CoverText font family instead of D_CoverF.
		CvCaption = D_CoverText
		LblText.Font = New Font(CvCaption, 12)

		' LblText's width, read after its font and text are assigned, is used to measure the text.
		' Below 330 the size stays at 16 points. Above that, one point is taken off for every 33
		' units of extra width. For example, width 396 gives 16 - 66 / 33 = 14 points. Beyond 450
		' the text also moves down 1 mm.
		LblText.Text = TxtCoName.Text
		NengoN = 0
		If LblText.Width < 330 Then
			LineL = 16
		Else
			LineL = 16 - ((LblText.Width - 330) / 33)
			If LblText.Width > 450 Then NengoN = 1
		End If
		PrtString(e.Graphics, TxtCoName.Text, New Font(CvCaption, LineL), Brushes.Black, 63 + BaseOffset, 236 + NengoN)

		LblText.Text = TxtTitle.Text
		NengoN = 0
		If LblText.Width < 330 Then
			LineL = 16
		Else
			LineL = 16 - ((LblText.Width - 330) / 33)
			If LblText.Width > 450 Then NengoN = 1
		End If
		PrtString(e.Graphics, TxtTitle.Text, New Font(CvCaption, LineL), Brushes.Black, 63 + BaseOffset, 117 + NengoN)

		LblText.Text = TxtPlace.Text
		NengoN = 0
		If LblText.Width < 330 Then
			LineL = 16
		Else
			LineL = 16 - ((LblText.Width - 330) / 33)
			If LblText.Width > 450 Then NengoN = 1
		End If
		PrtString(e.Graphics, TxtPlace.Text, New Font(CvCaption, LineL), Brushes.Black, 63 + BaseOffset, 139 + NengoN)

		LblText.Text = TxtAddress.Text
		NengoN = 0
		If LblText.Width < 330 Then
			LineL = 16
		Else
			LineL = 16 - ((LblText.Width - 330) / 33)
			If LblText.Width > 450 Then NengoN = 1
		End If
		PrtString(e.Graphics, TxtAddress.Text, New Font(CvCaption, LineL), Brushes.Black, 63 + BaseOffset, 161 + NengoN)

		' This field has a shorter span, so it starts shrinking at width 200, at one point per 20
		' units. For example, width 240 gives 14 points, and the text drops 1 mm past 260.
		LblText.Text = TxtKou.Text
		NengoN = 0
		If LblText.Width < 200 Then
			LineL = 16
		Else
			LineL = 16 - ((LblText.Width - 200) / 20)
			If LblText.Width > 260 Then NengoN = 1
		End If
		PrtString(e.Graphics, TxtKou.Text, New Font(CvCaption, LineL), Brushes.Black, 108 + BaseOffset, 95 + NengoN)

		LblText.Text = ""

		LblText.Font = New Font("ＭＳ ゴシック", 12)

		' The loop runs Len + 1 times. Because each result is rounded back into a Short, 127 - 2.5
		' becomes 124, and every later step removes exactly 2. A two-character year therefore
		' starts at x = 120, which keeps longer numbers ending near the "年" label.
		LineL = 127 + BaseOffset
		TxtS = Len(TxtYear1.Text)
		For NengoN = 0 To TxtS
			LineL -= 2.5
		Next
		PrtString(e.Graphics, TxtYear1.Text, New Font(CvCaption, 16), Brushes.Black, LineL, 184)

		LineL = 127 + BaseOffset
		TxtS = Len(TxtYear2.Text)
		For NengoN = 0 To TxtS
			LineL -= 2.5
		Next
		PrtString(e.Graphics, TxtYear2.Text, New Font(CvCaption, 16), Brushes.Black, LineL, 202)

		' Month numbers use the same shift from 148, just left of "月". Day numbers below use it
		' from 170, left of "日".
		LineL = 148 + BaseOffset
		TxtS = Len(TxtMonth1.Text)
		For NengoN = 0 To TxtS
			LineL -= 2.5
		Next
		PrtString(e.Graphics, TxtMonth1.Text, New Font(CvCaption, 16), Brushes.Black, LineL, 184)

		LineL = 148 + BaseOffset
		TxtS = Len(TxtMonth2.Text)
		For NengoN = 0 To TxtS
			LineL -= 2.5
		Next
		PrtString(e.Graphics, TxtMonth2.Text, New Font(CvCaption, 16), Brushes.Black, LineL, 202)

		LineL = 170 + BaseOffset
		TxtS = Len(TxtDate1.Text)
		For NengoN = 0 To TxtS
			LineL -= 2.5
		Next
		PrtString(e.Graphics, TxtDate1.Text, New Font(CvCaption, 16), Brushes.Black, LineL, 184)

		LineL = 170 + BaseOffset
		TxtS = Len(TxtDate2.Text)
		For NengoN = 0 To TxtS
			LineL -= 2.5
		Next
		PrtString(e.Graphics, TxtDate2.Text, New Font(CvCaption, 16), Brushes.Black, LineL, 202)

		' This number goes on the y = 95 row, to the left of the text placed at 69 mm.
		LineL = 92 + BaseOffset
		TxtS = Len(TxtNoYear.Text)
		For NengoN = 0 To TxtS
			LineL -= 2.5
		Next
		PrtString(e.Graphics, TxtNoYear.Text, New Font(CvCaption, 16), Brushes.Black, LineL, 95)

		' When D_HojoLine = 2, a "◀" mark is drawn at the left edge, along with two small corner
		' ticks at y = 64 to 65 and y = 224 to 225, using a 0.05 mm pen.
		If D_HojoLine = 2 Then
			PrtString(e.Graphics, "◀", New Font("ＭＳ ゴシック", 9), Brushes.Black, 0 + BaseOffset, 142)
			GPn.Width = 0.05
			e.Graphics.DrawLine(GPn, 6 + BaseOffset, 65, 7 + BaseOffset, 65)
			e.Graphics.DrawLine(GPn, 7 + BaseOffset, 65, 7 + BaseOffset, 64)
			e.Graphics.DrawLine(GPn, 6 + BaseOffset, 224, 7 + BaseOffset, 224)
			e.Graphics.DrawLine(GPn, 7 + BaseOffset, 224, 7 + BaseOffset, 225)
		End If

		' In DEMO mode, the running assembly's name and " 体験版" are printed in grey below the
		' frame.
		If DEMO = True Then
			PrtString(e.Graphics, Reflection.Assembly.GetExecutingAssembly().GetName().Name & " 体験版", New Font("ＭＳ ゴシック", 12), Brushes.Gray, 15 + BaseOffset, 277)
		End If

	End Sub

End Class
