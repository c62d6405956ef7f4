' Loads a saved project from the random-access file named by savefile, recomputes per-case results
' from it, shows them and writes the data back to the same file. The handler reads D, L, DT, HS,
' H, AIZ, SX and KIRI from fixed record numbers. From them it derives per-layer coefficients in
' DT, a per-case value SL(I,0), the table MN, the ratio checks in SL and the per-layer running
' values in DOATU. D(0) chooses one of three calculation paths, and with it the tab left enabled
' and the writer that fills the text boxes; D(1), D(2), D(12) and D(15) pick sub-formulas. D(9)
' sets the number of layer rows and D(10) the number of case rows, and every value is found only
' by its record number, so load and save must use the same layout.
Option Strict Off
Option Explicit On

Partial Public Class Form9
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Runs in phases whose order matters: load, zero the output arrays, compute DT, SN, SL(I,0),
	''' MN, the SL checks and DOATU, then display and save; each phase reads what the one before it
	''' wrote.
	''' </summary>
	Private Sub Button903_Click(sender As Object, e As EventArgs) Handles Button903.Click
		
		Call TextBoxCls()
		' FreeFile gives a file number not in use, and in Random mode each FileGet or FilePut
		' addresses one record by number: record 1 is TITLE, record 2 ComName, and D(0)–D(46) sit
		' in records 3–49.
		filenum = FreeFile()
		FileOpen(filenum, savefile, OpenMode.Random)
		FileGet(filenum, TITLE, 1)
		FileGet(filenum, ComName, 2)
		For I = 0 To 46
			J = I + 3
			FileGet(filenum, D(I), J)
		Next I
		' The value just read into D(20) is replaced by 200000 before any use, so every formula
		' below sees 200000, and that is the value saved at the end.
		D(20) = 200000
		J = 50
		For I = 0 To 10
			FileGet(filenum, L(I, 0), J)
			FileGet(filenum, L(I, 1), J + 1)
			FileGet(filenum, L(I, 2), J + 2)
			J = J + 3
		Next I
		J = 1590
		For I = 0 To 9
			For I1 = 0 To 11
				FileGet(filenum, SX(I, I1), J + I1)
			Next I1
			J = J + 12
		Next I
		' DT rows are 10 records wide from 110 (row 3 starts at 140) and end at 209, before HS at
		' 220.
		J = 110
		For I = 0 To 9
			For I1 = 0 To 9
				FileGet(filenum, DT(I, I1), J + I1)
			Next I1
			J = J + 10
		Next I
		J = 220
		For I = 0 To 9
			FileGet(filenum, HS(I), J + I)
		Next I
		' H rows are 20 records wide from 240, so the ten rows end at 439, just before SL at 440
		' in the save layout.
		J = 240
		For I = 0 To 9
			For I1 = 0 To 19
				FileGet(filenum, H(I, I1), J + I1)
			Next I1
			J = J + 20
		Next
		J = 870
		For I = 0 To 9
			For I1 = 0 To 19
				FileGet(filenum, AIZ(I, I1), J + I1)
			Next I1
			J = J + 20
		Next I
		J = 1790
		For I = 0 To 9
			For I1 = 0 To 9
				FileGet(filenum, KIRI(I, I1), J + I1)
			Next I1
			J = J + 10
		Next I
		FileClose(filenum)
		' SL, MN, SN and DOATU are zeroed here rather than loaded, so no result carries over from
		' an earlier run, and any entry a branch below does not set stays 0.
		For I = 0 To 9
			For I1 = 0 To 34
				SL(I, I1) = 0
			Next I1
		Next I
		For I = 0 To 9
			For I1 = 0 To 49
				MN(I, I1) = 0
			Next I1
		Next I
		For I = 0 To 9
			SN(I) = 0
			DT(I, 3) = 0
			DOATU(I, 0) = 0
			DOATU(I, 1) = 0
			DOATU(I, 2) = 0
		Next I
		
		' I2 and I3 are the last row indexes for layers (D(9)) and cases (D(10)); I4 and I5 are
		' the counts themselves. A count of 0 gives −1, and the matching loops do not run.
		I2 = D(9) - 1
		I3 = D(10) - 1
		I4 = D(9)
		I5 = D(10)
		' With D(1)=1 every layer gets the fixed coefficient 0.5 and no subtracted terms.
		' Otherwise the coefficients come from DT(I,4), taken in degrees.
		If D(1) = 1 Then
			For I = 0 To I2
				DT(I, 3) = 0.5
				DT(I, 8) = 0
				DT(I, 9) = 0
			Next I
		Else
			For I = 0 To I2
				' DT(I,3)=tan²(45°−DT(I,4)/2); for DT(I,4)=30 this is tan²(30°)≈0.333.
				' DT(I,9)=2·DT(I,5)·tan(same angle), and DT(I,8) is that term divided by DT(I,2),
				' which therefore must be nonzero.
				DT(I, 3) = CDbl(Math.Tan((45 - DT(I, 4) / 2) * Math.PI / 180) ^ 2)
				DT(I, 8) = CDbl(2 * DT(I, 5) * Math.Tan((45 - DT(I, 4) / 2) * Math.PI / 180) / DT(I, 2))
				DT(I, 9) = CDbl(2 * DT(I, 5) * Math.Tan((45 - DT(I, 4) / 2) * Math.PI / 180))
			Next I
		End If
		' SN(I) is the 1-based index of the first layer with HS(I1) ≥ H(I,12). A depth below every
		' HS lies in the last layer.
		For I = 0 To I3
			' Example: HS={2,5,9} and H(I,12)=12 finds no match until I1=2=I2, so SN(I)=3.
			For I1 = 0 To I2
				If H(I, 12) <= HS(I1) Or I1 = I2 Then
					SN(I) = I1 + 1
					Exit For
				End If
			Next I1
		Next I
		' Q=D(5)+D(6) is added to the accumulated value in every layered SL(I,0) formula.
		Q = D(5) + D(6)
		' In the D(2)=1 path, P15 is Σ DT(I,6)·DT(I,2) over all layers, and it replaces the
		' partial sum whenever H(I,0) exceeds 15.
		If D(2) = 1 Then
			P15 = 0
			For I = 0 To I2
				P15 = P15 + DT(I, 6) * DT(I, 2)
			Next I
			For I = 0 To I3
				If SN(I) = 1 Then
					
					' In the first layer, SL(I,0)=DT(0,3)·(DT(0,2)·H(I,12)+Q)−DT(0,9), and H(I,13)
					' keeps the accumulated part DT(0,2)·H(I,12).
					SL(I, 0) = CDbl(DT(0, 3) * (DT(0, 2) * H(I, 12) + Q) - DT(0, 9))
					H(I, 13) = DT(0, 2) * H(I, 12)
				Else
					If H(I, 0) > 15 Then
						P = P15
					Else
						T1 = 0
						T2 = 0
						P = 0
						' J is the 0-based index of the case's layer. Layers 0..J−1 are summed
						' whole, and T2 is what is left of H(I,0) below their total DT(.,0).
						' Example: SN=3, DT(0,0)=2, DT(1,0)=3 and H(I,0)=6 give T1=5 and T2=1, so
						' P adds 1·DT(2,2).
						J = SN(I) - 1
						J1 = J - 1
						For I1 = 0 To J1
							T1 = T1 + DT(I1, 0)
							P = P + DT(I1, 6) * DT(I1, 2)
						Next I1
						
						T2 = H(I, 0) - T1
						P = P + T2 * DT(J, 2)
					End If
					
					' Same form as the first-layer formula, but it uses the coefficients of layer
					' SN(I)−1 and the accumulated P.
					SL(I, 0) = CDbl(DT(SN(I) - 1, 3) * (P + Q) - DT(SN(I) - 1, 9))
					H(I, 13) = P
				End If
			Next I
		ElseIf D(1) = 3 Then
			
			' The D(1)=3 path uses the first layer only: D(16)–D(19) come from DT(0,…) and D(26),
			' with D(17) fixed at 0.55, so D(26) must be nonzero.
			D(16) = (DT(0, 3) - DT(0, 8) / (D(26))) * (D(26)) ^ 2 / 2
			D(17) = 0.55
			D(18) = (3 - 4 * D(17)) * D(26) / (4 * (2 - 3 * D(17)))
			D(19) = 3 * (3 - 4 * D(17)) ^ 2 * D(16) / (4 * (2 - 3 * D(17)) * D(26))
			For I = 0 To I3
				
				' With D(17)=0.55, 12·(3·0.55−2)=−4.2 and 6·(3−4·0.55)=4.8, so
				' SL(I,0)=D(16)·(4.8·z/D(26)²−4.2·z²/D(26)³) with z=H(I,12), whatever SN(I) is.
				SL(I, 0) = CDbl((12 * (3 * D(17) - 2) * H(I, 12) ^ 2 / D(26) ^ 3 + 6 * (3 - 4 * D(17)) * H(I, 12) / D(26) ^ 2) * D(16))
				H(I, 13) = DT(0, 2) * H(I, 12)
			Next I
		Else
			' Any other D(2) value runs the same layered sum as D(2)=1 but has no H(I,0)>15
			' shortcut to P15.
			For I = 0 To I3
				If SN(I) = 1 Then
					SL(I, 0) = CDbl(DT(0, 3) * (DT(0, 2) * H(I, 12) + Q) - DT(0, 9))
					H(I, 13) = DT(0, 2) * H(I, 12)
				Else
					T1 = 0
					T2 = 0
					P = 0
					J = SN(I) - 1
					J1 = J - 1
					For I1 = 0 To J1
						T1 = T1 + DT(I1, 0)
						P = P + DT(I1, 6) * DT(I1, 2)
					Next I1
					T2 = H(I, 0) - T1
					P = P + T2 * DT(J, 2)
					SL(I, 0) = CDbl(DT(SN(I) - 1, 3) * (P + Q) - DT(SN(I) - 1, 9))
					H(I, 13) = P
				End If
			Next I
		End If
		
		' I9 drives the Select Case in the third path; a value outside 2–7 matches no Case and
		' leaves those MN entries at 0.
		I9 = D(12)
		' ER=D(3)·500 is half of D(3)·1000. SL(I,1) and SL(I,2) are 2× and 3× D(20)·AIZ(I,10)/ER³,
		' so at this point SL(I,2)=1.5·SL(I,1).
		ER = D(3) * 500
		For I = 0 To I3
			SL(I, 1) = CDbl(2 * D(20) * AIZ(I, 10) / ER ^ 3)
			SL(I, 2) = CDbl(3 * D(20) * AIZ(I, 10) / ER ^ 3)
		Next I
		If D(0) = 1 Then
			For I = 0 To I3
				MN(I, 0) = CDbl(SL(I, 0) * D(3) / 2)
				' MN(I,0) is multiplied by 0.01·D(3)/2 and by 1/(1−SL(I,0)/SL(I,2)).
				' SL(I,0)=0.25·SL(I,2) gives a factor of 1/0.75≈1.33, and the factor grows without
				' bound as SL(I,0) nears SL(I,2).
				MN(I, 1) = CDbl(SL(I, 0) * D(3) / 2 * (0.01 * D(3) / 2) / (1 - SL(I, 0) / (SL(I, 2) * 1)))
				' With H(I,2)=1, MN(I,2..5) are MN(I,0) and MN(I,1) scaled by AIZ(I,12..15);
				' otherwise MN(I,2) and MN(I,3) copy them unscaled and MN(I,4) and MN(I,5) stay 0.
				If H(I, 2) = 1 Then
					MN(I, 2) = CDbl(MN(I, 0) * AIZ(I, 12))
					MN(I, 3) = CDbl(MN(I, 1) * AIZ(I, 14))
					MN(I, 4) = CDbl(MN(I, 0) * AIZ(I, 13))
					MN(I, 5) = CDbl(MN(I, 1) * AIZ(I, 15))
				Else
					MN(I, 2) = CDbl(MN(I, 0))
					MN(I, 3) = CDbl(MN(I, 1))
				End If
			Next I
		ElseIf D(0) = 2 Then
			' D(27)=D(3)/D(11). When D(27)=1 the three coefficients become 1/24, −1/12 and 1/24 of
			' SL(I,0)·D(11)².
			D(27) = D(3) / D(11)
			For I = 0 To I3
				MN(I, 1) = CDbl(1 / 24 * (-2 * D(27) ^ 2 + 2 * D(27) + 1) * SL(I, 0) * D(11) ^ 2)
				MN(I, 4) = CDbl(-1 / 12 * (D(27) ^ 2 - D(27) + 1) * SL(I, 0) * D(11) ^ 2)
				MN(I, 3) = CDbl(1 / 24 * (D(27) ^ 2 + 2 * D(27) - 2) * SL(I, 0) * D(11) ^ 2)
				MN(I, 0) = CDbl(SL(I, 0) * D(3) / 2)
				MN(I, 2) = CDbl(SL(I, 0) * D(11) / 2)
				If H(I, 2) = 1 Then
					MN(I, 9) = CDbl(MN(I, 0) * AIZ(I, 12))
					MN(I, 10) = CDbl(MN(I, 1) * AIZ(I, 14))
					MN(I, 15) = CDbl(MN(I, 2) * AIZ(I, 12))
					MN(I, 16) = CDbl(MN(I, 3) * AIZ(I, 14))
					MN(I, 21) = CDbl(MN(I, 2) * AIZ(I, 12))
					MN(I, 22) = CDbl(MN(I, 4) * AIZ(I, 14))
					MN(I, 11) = CDbl(MN(I, 0) * AIZ(I, 13))
					MN(I, 12) = CDbl(MN(I, 1) * AIZ(I, 15))
					MN(I, 17) = CDbl(MN(I, 2) * AIZ(I, 13))
					MN(I, 18) = CDbl(MN(I, 3) * AIZ(I, 15))
					MN(I, 23) = CDbl(MN(I, 2) * AIZ(I, 13))
					MN(I, 24) = CDbl(MN(I, 4) * AIZ(I, 15))
					' MN(I,5) is MN(I,4)+SL(I,0)·x·(D(11)−x)/2 at x=H(I,6); MN(I,7) is the same
					' with D(3) and x=H(I,5). MN(I,6) and MN(I,8) add those values, divided by
					' H(I,9)/1000, to half of MN(I,0) or MN(I,2).
					MN(I, 5) = CDbl(MN(I, 4) + SL(I, 0) * D(11) * H(I, 6) / 2 - SL(I, 0) * H(I, 6) ^ 2 / 2)
					MN(I, 6) = CDbl(MN(I, 0) / 2 + MN(I, 5) / (H(I, 9) / 1000))
					MN(I, 7) = CDbl(MN(I, 4) + SL(I, 0) * D(3) * H(I, 5) / 2 - SL(I, 0) * H(I, 5) ^ 2 / 2)
					MN(I, 8) = CDbl(MN(I, 2) / 2 + MN(I, 7) / (H(I, 9) / 1000))
					MN(I, 13) = CDbl(MN(I, 5) * AIZ(I, 15))
					MN(I, 14) = CDbl(MN(I, 6) * AIZ(I, 13))
					MN(I, 19) = CDbl(MN(I, 7) * AIZ(I, 15))
					MN(I, 20) = CDbl(MN(I, 8) * AIZ(I, 13))
					' Both combinations divide by H(I,14), which must be nonzero.
					MN(I, 25) = CDbl(MN(I, 0) * AIZ(I, 13) / 2 + Math.Abs(MN(I, 5)) * AIZ(I, 15) / H(I, 14))
					MN(I, 26) = CDbl(MN(I, 2) * AIZ(I, 13) / 2 + Math.Abs(MN(I, 7)) * AIZ(I, 15) / H(I, 14))
					' Solves SL(I,0)/2·x²−SL(I,0)·D(11)/2·x−MN(I,4)=0 and keeps the smaller root.
					' With MN(I,4)=−SL(I,0)·D(11)²/12 the roots are D(11)·(1/2±1/(2√3)), and the
					' smaller is ≈0.211·D(11). A negative MN(I,1) skips this and uses D(11)/2. A
					' negative discriminant makes Math.Sqrt return NaN, which ends up in MN(I,48).
					U1 = SL(I, 0) / 2
					If MN(I, 1) < 0 Then
						D1 = D(11) / 2
					Else
						U2 = CDbl(-SL(I, 0) * D(11) / 2)
						U3 = CDbl(-MN(I, 4))
						A = CDbl(Math.Sqrt(U2 ^ 2 - 4 * U1 * U3))
						D1 = CDbl((-U2 + A) / (2 * U1))
						D2 = CDbl((-U2 - A) / (2 * U1))
						If D1 > D2 Then
							D1 = D2
						End If
					End If
					MN(I, 48) = D1
					' Same quadratic with D(3) in place of D(11), gated on MN(I,3) but still using
					' MN(I,4); the result goes to MN(I,49).
					If MN(I, 3) < 0 Then
						D1 = D(3) / 2
					Else
						U2 = -SL(I, 0) * D(3) / 2
						U3 = -MN(I, 4)
						A = Math.Sqrt(U2 ^ 2 - 4 * U1 * U3)
						D1 = (-U2 + A) / (2 * U1)
						D2 = (-U2 - A) / (2 * U1)
						If D1 > D2 Then
							D1 = D2
						End If
					End If
					MN(I, 49) = D1
				End If
			Next I
		Else
			R33 = D(3) / 2
			' D(45) splits D(11)−D(3) into D(12)−1 equal parts; for example D(11)=10, D(3)=2 and
			' D(12)=5 give 2. D(12)=1 divides by zero. D(28) keeps a copy for SL(I,19).
			D(45) = (D(11) - D(3)) / (D(12) - 1)
			D(28) = D(45)
			MMAX = 0
			RMAX = 0
			QMAX = 0
			For I = 0 To I3
				MN(I, 37) = CDbl(SL(I, 0) * D(3) / 2)
				MN(I, 38) = CDbl(SL(I, 0) * D(3) / 2 * (0.01 * D(3) / 2) / (1 - SL(I, 0) / (SL(I, 2) * 1)))
				' MN(I,26)=−SL(I,0)·D(45)²/12 and MN(I,25)=SL(I,0)·R33 are base terms shared by
				' every Case.
				MN(I, 26) = -SL(I, 0) * D(45) ^ 2 / 12
				MN(I, 25) = CDbl(SL(I, 0) * R33)
				' Each Case finds MN(I,27) with one division, −MN(I,26)/(c/D(45)+10.558/(π·R33)),
				' where c is 2, 4, 10/3, 7/2, 38/11 or 52/15 for I9=2..7. MN(I,28) and MN(I,29)
				' are then fixed fractions of it, such as −3/11 and 1/11 in Case 6.
				Select Case I9
					Case 2
						MN(I, 27) = -(MN(I, 26) / (2 / D(45) + 10.558 / (Math.PI * R33)))
						MN(I, 1) = CDbl(10.558 * MN(I, 27) / (Math.PI * R33))
						MN(I, 0) = CDbl(2 * MN(I, 27) / D(45) + MN(I, 26))
						MN(I, 18) = CDbl(4 * MN(I, 1) / (Math.PI * R33))
						MN(I, 19) = CDbl(SL(I, 0) * D(45) / 2)
						MN(I, 14) = CDbl(MN(I, 18) + MN(I, 19))
						' MN(I,10)=MN(I,18)·R33−MN(I,1)=MN(I,1)·(4/π−1), about 0.273·MN(I,1), in
						' every Case.
						MN(I, 10) = CDbl(MN(I, 18) * R33 - MN(I, 1))

						' In Case 2 the peak lies at mid-part, D(45)/2, with value
						' SL(I,0)·D(45)²/8+MN(I,0).
						MN(I, 11) = CDbl(D(45) / 2)
						MN(I, 7) = CDbl(SL(I, 0) * D(45) ^ 2 / 8 + MN(I, 0))
					Case 3
						MN(I, 27) = -(MN(I, 26) / (4 / D(45) + 10.558 / (Math.PI * R33)))
						MN(I, 1) = CDbl(10.558 * MN(I, 27) / (Math.PI * R33))
						MN(I, 0) = CDbl(4 * MN(I, 27) / D(45) + MN(I, 26))
						' Joint values follow 4·a/D(45)+2·b/D(45)±MN(I,26). Each pair in
						' MN(I,19..24) is SL(I,0)·D(45)/2 minus or plus the sum of two joint
						' values over D(45), and MN(I,14..17) add neighbouring members of those
						' pairs.
						MN(I, 2) = CDbl(2 * MN(I, 27) / D(45) - MN(I, 26))
						MN(I, 18) = CDbl(4 * MN(I, 1) / (Math.PI * R33))
						MN(I, 19) = CDbl(SL(I, 0) * D(45) / 2 - (MN(I, 0) + MN(I, 2)) / D(45))
						MN(I, 20) = CDbl(SL(I, 0) * D(45) / 2 + (MN(I, 0) + MN(I, 2)) / D(45))
						MN(I, 14) = CDbl(MN(I, 18) + MN(I, 19))
						MN(I, 15) = CDbl(2 * MN(I, 20))
						MN(I, 10) = CDbl(MN(I, 18) * R33 - MN(I, 1))
						' MN(I,11)=MN(I,19)/SL(I,0) is the x where MN(I,19)·x−SL(I,0)·x²/2 peaks.
						' For example MN(I,19)=6 and SL(I,0)=2 give x=3 and a peak of 9, to which
						' MN(I,0) is added. SL(I,0)=0 divides by zero.
						MN(I, 11) = CDbl(MN(I, 19) / SL(I, 0))
						MN(I, 7) = CDbl(MN(I, 19) * MN(I, 11) - SL(I, 0) * MN(I, 11) ^ 2 / 2 + MN(I, 0))
					Case 4
						MN(I, 27) = -(MN(I, 26) / (10 / (3 * D(45)) + 10.558 / (Math.PI * R33)))
						MN(I, 28) = -MN(I, 27) / 3
						MN(I, 1) = CDbl(10.558 * MN(I, 27) / (Math.PI * R33))
						MN(I, 0) = CDbl(4 * MN(I, 27) / D(45) + 2 * MN(I, 28) / D(45) + MN(I, 26))
						MN(I, 3) = CDbl(2 * MN(I, 28) / D(45) + MN(I, 26))
						MN(I, 2) = CDbl(4 * MN(I, 28) / D(45) + 2 * MN(I, 27) / D(45) - MN(I, 26))
						MN(I, 18) = CDbl(4 * MN(I, 1) / (Math.PI * R33))
						MN(I, 19) = CDbl(SL(I, 0) * D(45) / 2 - (MN(I, 0) + MN(I, 2)) / D(45))
						MN(I, 20) = CDbl(SL(I, 0) * D(45) / 2 + (MN(I, 0) + MN(I, 2)) / D(45))
						MN(I, 21) = CDbl(SL(I, 0) * D(45) / 2)
						MN(I, 14) = CDbl(MN(I, 18) + MN(I, 19))
						MN(I, 15) = CDbl(MN(I, 20) + MN(I, 21))
						MN(I, 10) = CDbl(MN(I, 18) * R33 - MN(I, 1))
						MN(I, 11) = CDbl(MN(I, 19) / SL(I, 0))
						MN(I, 7) = CDbl(MN(I, 19) * MN(I, 11) - SL(I, 0) * MN(I, 11) ^ 2 / 2 + MN(I, 0))

						MN(I, 12) = CDbl(D(45) / 2)
						MN(I, 8) = CDbl(SL(I, 0) * D(45) ^ 2 / 8 + MN(I, 3))
					Case 5
						MN(I, 27) = -(MN(I, 26) / (7 / (2 * D(45)) + 10.558 / (Math.PI * R33)))
						MN(I, 28) = -(MN(I, 27) / 4)
						MN(I, 1) = CDbl(10.558 * MN(I, 27) / (Math.PI * R33))
						MN(I, 0) = CDbl(4 * MN(I, 27) / D(45) + 2 * MN(I, 28) / D(45) + MN(I, 26))
						MN(I, 3) = CDbl(4 * MN(I, 28) / D(45) + MN(I, 26))
						MN(I, 2) = CDbl(4 * MN(I, 28) / D(45) + 2 * MN(I, 27) / D(45) - MN(I, 26))
						MN(I, 4) = CDbl(2 * MN(I, 28) / D(45) - MN(I, 26))
						MN(I, 18) = CDbl(4 * MN(I, 1) / (Math.PI * R33))
						MN(I, 19) = CDbl(SL(I, 0) * D(45) / 2 - (MN(I, 0) + MN(I, 2)) / D(45))
						MN(I, 20) = CDbl(SL(I, 0) * D(45) / 2 + (MN(I, 0) + MN(I, 2)) / D(45))
						MN(I, 21) = CDbl(SL(I, 0) * D(45) / 2 - (MN(I, 3) + MN(I, 4)) / D(45))
						MN(I, 22) = CDbl(SL(I, 0) * D(45) / 2 + (MN(I, 3) + MN(I, 4)) / D(45))
						MN(I, 14) = CDbl(MN(I, 18) + MN(I, 19))
						MN(I, 15) = CDbl(MN(I, 20) + MN(I, 21))
						MN(I, 16) = CDbl(2 * MN(I, 22))
						MN(I, 10) = CDbl(MN(I, 18) * R33 - MN(I, 1))
						MN(I, 11) = CDbl(MN(I, 19) / SL(I, 0))
						MN(I, 7) = CDbl(MN(I, 19) * MN(I, 11) - SL(I, 0) * MN(I, 11) ^ 2 / 2 + MN(I, 0))
						' Cases 5–7 repeat the same peak search for each further part, from
						' MN(I,21) and MN(I,23), into MN(I,12), MN(I,8), MN(I,13) and MN(I,9).
						MN(I, 12) = CDbl(MN(I, 21) / SL(I, 0))
						MN(I, 8) = CDbl(MN(I, 21) * MN(I, 12) - SL(I, 0) * MN(I, 12) ^ 2 / 2 + MN(I, 3))
					Case 6
						MN(I, 27) = -(MN(I, 26) / (38 / (11 * D(45)) + 10.558 / (Math.PI * R33)))
						MN(I, 28) = -(3 * MN(I, 27) / 11)
						MN(I, 29) = MN(I, 27) / 11
						MN(I, 1) = CDbl(10.558 * MN(I, 27) / (Math.PI * R33))
						MN(I, 0) = CDbl(4 * MN(I, 27) / D(45) + 2 * MN(I, 28) / D(45) + MN(I, 26))
						MN(I, 3) = CDbl(4 * MN(I, 28) / D(45) + 2 * MN(I, 29) / D(45) + MN(I, 26))
						MN(I, 2) = CDbl(4 * MN(I, 28) / D(45) + 2 * MN(I, 27) / D(45) - MN(I, 26))
						MN(I, 5) = CDbl(2 * MN(I, 29) / D(45) + MN(I, 26))
						MN(I, 4) = CDbl(4 * MN(I, 29) / D(45) + 2 * MN(I, 28) / D(45) - MN(I, 26))
						MN(I, 18) = CDbl(4 * MN(I, 1) / (Math.PI * R33))
						MN(I, 19) = CDbl(SL(I, 0) * D(45) / 2 - (MN(I, 0) + MN(I, 2)) / D(45))
						MN(I, 20) = CDbl(SL(I, 0) * D(45) / 2 + (MN(I, 0) + MN(I, 2)) / D(45))
						MN(I, 21) = CDbl(SL(I, 0) * D(45) / 2 - (MN(I, 3) + MN(I, 4)) / D(45))
						MN(I, 22) = CDbl(SL(I, 0) * D(45) / 2 + (MN(I, 3) + MN(I, 4)) / D(45))
						MN(I, 23) = CDbl(SL(I, 0) * D(45) / 2)
						MN(I, 14) = CDbl(MN(I, 18) + MN(I, 19))
						MN(I, 15) = CDbl(MN(I, 20) + MN(I, 21))
						MN(I, 16) = CDbl(MN(I, 22) + MN(I, 23))
						MN(I, 10) = CDbl(MN(I, 18) * R33 - MN(I, 1))
						MN(I, 11) = CDbl(MN(I, 19) / SL(I, 0))
						MN(I, 7) = CDbl(MN(I, 19) * MN(I, 11) - SL(I, 0) * MN(I, 11) ^ 2 / 2 + MN(I, 0))
						MN(I, 12) = CDbl(MN(I, 21) / SL(I, 0))
						MN(I, 8) = CDbl(MN(I, 21) * MN(I, 12) - SL(I, 0) * MN(I, 12) ^ 2 / 2 + MN(I, 3))
						MN(I, 13) = CDbl(D(45) / 2)
						MN(I, 9) = CDbl(SL(I, 0) * D(45) ^ 2 / 8 + MN(I, 5))
					Case 7
						MN(I, 27) = -(MN(I, 26) / (52 / (15 * D(45)) + 10.558 / (Math.PI * R33)))
						MN(I, 28) = -(4 * MN(I, 27) / 15)
						MN(I, 29) = MN(I, 27) / 15
						MN(I, 1) = CDbl(10.558 * MN(I, 27) / (Math.PI * R33))
						MN(I, 0) = CDbl(4 * MN(I, 27) / D(45) + 2 * MN(I, 28) / D(45) + MN(I, 26))
						MN(I, 3) = CDbl(4 * MN(I, 28) / D(45) + 2 * MN(I, 29) / D(45) + MN(I, 26))
						MN(I, 2) = CDbl(4 * MN(I, 28) / D(45) + 2 * MN(I, 27) / D(45) - MN(I, 26))
						MN(I, 5) = CDbl(4 * MN(I, 29) / D(45) + MN(I, 26))
						MN(I, 4) = CDbl(4 * MN(I, 29) / D(45) + 2 * MN(I, 28) / D(45) - MN(I, 26))
						MN(I, 6) = CDbl(2 * MN(I, 29) / D(45) - MN(I, 26))
						MN(I, 18) = CDbl(4 * MN(I, 1) / (Math.PI * R33))
						MN(I, 19) = CDbl(SL(I, 0) * D(45) / 2 - (MN(I, 0) + MN(I, 2)) / D(45))
						MN(I, 20) = CDbl(SL(I, 0) * D(45) / 2 + (MN(I, 0) + MN(I, 2)) / D(45))
						MN(I, 21) = CDbl(SL(I, 0) * D(45) / 2 - (MN(I, 3) + MN(I, 4)) / D(45))
						MN(I, 22) = CDbl(SL(I, 0) * D(45) / 2 + (MN(I, 3) + MN(I, 4)) / D(45))
						MN(I, 23) = CDbl(SL(I, 0) * D(45) / 2 - (MN(I, 5) + MN(I, 6)) / D(45))
						MN(I, 24) = CDbl(SL(I, 0) * D(45) / 2 + (MN(I, 5) + MN(I, 6)) / D(45))
						MN(I, 14) = CDbl(MN(I, 18) + MN(I, 19))
						MN(I, 15) = CDbl(MN(I, 20) + MN(I, 21))
						MN(I, 16) = CDbl(MN(I, 22) + MN(I, 23))
						MN(I, 17) = CDbl(2 * MN(I, 24))
						MN(I, 10) = CDbl(MN(I, 18) * R33 - MN(I, 1))
						MN(I, 11) = CDbl(MN(I, 19) / SL(I, 0))
						MN(I, 7) = CDbl(MN(I, 19) * MN(I, 11) - SL(I, 0) * MN(I, 11) ^ 2 / 2 + MN(I, 0))
						MN(I, 12) = CDbl(MN(I, 21) / SL(I, 0))
						MN(I, 8) = CDbl(MN(I, 21) * MN(I, 12) - SL(I, 0) * MN(I, 12) ^ 2 / 2 + MN(I, 3))
						MN(I, 13) = CDbl(MN(I, 23) / SL(I, 0))
						MN(I, 9) = CDbl(MN(I, 23) * MN(I, 13) - SL(I, 0) * MN(I, 13) ^ 2 / 2 + MN(I, 5))
				End Select
				' MN(I,30), MN(I,31) and MN(I,32) take the largest absolute value in MN(I,0..9),
				' MN(I,14..17) and MN(I,18..24). They start at 0, so entries a Case left at 0
				' never win and the results are never negative.
				MN(I, 30) = 0
				MN(I, 31) = 0
				MN(I, 32) = 0
				For I6 = 0 To 9
					If MN(I, 30) < CDbl(Math.Abs(MN(I, I6))) Then
						MN(I, 30) = CDbl(Math.Abs(MN(I, I6)))
					End If
				Next I6
				For I6 = 14 To 17
					If MN(I, 31) < CDbl(Math.Abs(MN(I, I6))) Then
						MN(I, 31) = CDbl(Math.Abs(MN(I, I6)))
					End If
				Next I6
				For I6 = 18 To 24
					If MN(I, 32) < CDbl(Math.Abs(MN(I, I6))) Then
						MN(I, 32) = CDbl(Math.Abs(MN(I, I6)))
					End If
				Next I6
				' Scales MN(I,25), MN(I,30) and |MN(I,10)| by AIZ(I,12) and AIZ(I,14); the
				' AIZ(I,13) and AIZ(I,15) variants in MN(I,35..41) exist only when H(I,2)=1.
				MN(I, 33) = CDbl(MN(I, 25) * AIZ(I, 12))
				MN(I, 34) = CDbl(MN(I, 30) * AIZ(I, 14))
				MN(I, 37) = CDbl(MN(I, 25) * AIZ(I, 12))
				MN(I, 38) = CDbl(Math.Abs(MN(I, 10)) * AIZ(I, 14))
				If H(I, 2) = 1 Then
					MN(I, 33) = CDbl(MN(I, 25) * AIZ(I, 12))
					MN(I, 34) = CDbl(MN(I, 30) * AIZ(I, 14))
					MN(I, 37) = CDbl(MN(I, 25) * AIZ(I, 12))
					MN(I, 38) = CDbl(Math.Abs(MN(I, 10)) * AIZ(I, 14))
					MN(I, 35) = CDbl(MN(I, 25) * AIZ(I, 13))
					MN(I, 36) = CDbl(MN(I, 30) * AIZ(I, 15))
					MN(I, 39) = CDbl(MN(I, 25) * AIZ(I, 13))
					MN(I, 40) = CDbl(Math.Abs(MN(I, 10)) * AIZ(I, 15))

					' Divides by H(I,9)/1000, so H(I,9) must be nonzero.
					MN(I, 41) = CDbl(MN(I, 25) * AIZ(I, 13) / 2 + Math.Abs(MN(I, 30)) * AIZ(I, 15) / (H(I, 9) / 1000))
				End If
			Next I
		End If
		
		If D(0) = 1 Then
			For I = 0 To I3
				' SL(I,33) and SL(I,34) are D(22)·D(14) and D(23)·D(14), the reference values used
				' as second denominators in the ratio checks.
				SL(I, 33) = D(22) * D(14)
				SL(I, 34) = D(23) * D(14)
				SL(I, 2) = CDbl(3 * D(20) * AIZ(I, 10) / ER ^ 3)
				SL(I, 3) = CDbl(D(22) * D(14))
				If H(I, 2) = 0 Then
					' For H(I,2)=0, SL(I,1) is recomputed from AIZ(I,1) instead of AIZ(I,10).
					SL(I, 1) = CDbl(2 * D(20) * AIZ(I, 1) / ER ^ 3)
					' Each value is |moment|·1000 over one AIZ column, or ·10^6 over another, and
					' the pair is summed into SL(I,7).
					SL(I, 5) = CDbl(Math.Abs(MN(I, 0)) * 1000 / AIZ(I, 0))
					SL(I, 6) = CDbl(Math.Abs(MN(I, 1)) * 1000 * 1000 / AIZ(I, 2))
					SL(I, 7) = CDbl(SL(I, 5) + SL(I, 6))
				ElseIf H(I, 2) = 1 Then
					SL(I, 1) = CDbl(2 * D(20) * AIZ(I, 10) / ER ^ 3)

					SL(I, 4) = CDbl(D(23) * D(14))

					SL(I, 5) = CDbl(Math.Abs(MN(I, 2)) * 1000 / AIZ(I, 0))
					SL(I, 6) = CDbl(Math.Abs(MN(I, 3)) * 1000 * 1000 / AIZ(I, 2))

					SL(I, 7) = CDbl(SL(I, 5) + SL(I, 6))

					' H(I,2)=1 uses the scaled MN(I,2..5), with AIZ(I,6) and AIZ(I,8) divided by
					' H(I,4).
					SL(I, 8) = CDbl(Math.Abs(MN(I, 4)) * 1000 / (AIZ(I, 6) / H(I, 4)))
					SL(I, 9) = CDbl(Math.Abs(MN(I, 5)) * 1000 * 1000 / (AIZ(I, 8) / H(I, 4)))
					SL(I, 10) = CDbl(SL(I, 8) + SL(I, 9))
				End If
			Next I
		ElseIf D(0) = 2 Then
			For I = 0 To I3
				SL(I, 33) = D(22) * D(14)
				SL(I, 34) = D(23) * D(14)
				' L11=√(AIZ(I,1)/AIZ(I,0)), and RCX1 and RCX2 are D(3)·500 and D(11)·500 divided
				' by L11.
				L11 = Math.Sqrt(AIZ(I, 1) / AIZ(I, 0))
				RCX1 = D(3) * 500 / L11
				RCX2 = D(11) * 500 / L11
				' Piecewise in R: up to 18 it is 140; up to 92 it is 140−0.82·(R−18); above that
				' it is 12·10^5/(6700+R²); each result is scaled by D(22)/140·D(14). R=50 gives
				' 113.76, and at R=92 the middle branch gives 79.32 and the last 79.13.
				If RCX1 <= 18 Then
					SL(I, 3) = CDbl(140 * (D(22) / 140) * D(14))
				ElseIf RCX1 <= 92 Then
					SL(I, 3) = CDbl((140 - 0.82 * (RCX1 - 18)) * (D(22) / 140) * D(14))
				Else
					SL(I, 3) = CDbl(12 * 10 ^ 5 / (67 * 10 ^ 2 + RCX1 ^ 2) * (D(22) / 140) * D(14))
				End If
				If RCX2 <= 18 Then
					SL(I, 13) = CDbl(140 * (D(22) / 140) * D(14))
				ElseIf RCX2 <= 92 Then
					SL(I, 13) = CDbl((140 - 0.82 * (RCX2 - 18)) * (D(22) / 140) * D(14))
				Else
					SL(I, 13) = CDbl(12 * 10 ^ 5 / (67 * 10 ^ 2 + RCX2 ^ 2) * (D(22) / 140) * D(14))
				End If
				
				' SL(I,24) copies SL(I,13) as the denominator for the third position.
				SL(I, 24) = SL(I, 13)
				If H(I, 2) = 0 Then
					SL(I, 5) = Math.Abs(MN(I, 2)) * 1000 / AIZ(I, 0)
					SL(I, 6) = Math.Abs(MN(I, 3)) * 1000 * 1000 / AIZ(I, 2)
					' Each check is value/allowable+value/SL(I,33). MN(I,2) and MN(I,3) are
					' checked against SL(I,3), MN(I,0) and MN(I,1) against SL(I,13), and MN(I,2)
					' and MN(I,4) against SL(I,24).
					SL(I, 7) = SL(I, 5) / SL(I, 3) + SL(I, 6) / SL(I, 33)
					SL(I, 15) = Math.Abs(MN(I, 0)) * 1000 / AIZ(I, 0)
					SL(I, 16) = Math.Abs(MN(I, 1)) * 1000 * 1000 / AIZ(I, 2)
					SL(I, 17) = SL(I, 15) / SL(I, 13) + SL(I, 16) / SL(I, 33)
					SL(I, 26) = Math.Abs(MN(I, 2)) * 1000 / AIZ(I, 0)
					SL(I, 27) = Math.Abs(MN(I, 4)) * 1000 * 1000 / AIZ(I, 2)
					SL(I, 28) = SL(I, 26) / SL(I, 24) + SL(I, 27) / SL(I, 33)
				ElseIf H(I, 2) = 1 Then
					SL(I, 5) = Math.Abs(MN(I, 15)) * 1000 / AIZ(I, 0)
					SL(I, 6) = Math.Abs(MN(I, 16)) * 1000 * 1000 / AIZ(I, 2)
					SL(I, 7) = SL(I, 5) / SL(I, 3) + SL(I, 6) / SL(I, 33)
					SL(I, 15) = Math.Abs(MN(I, 9)) * 1000 / AIZ(I, 0)
					SL(I, 16) = Math.Abs(MN(I, 10)) * 1000 * 1000 / AIZ(I, 2)
					SL(I, 17) = SL(I, 15) / SL(I, 13) + SL(I, 16) / SL(I, 33)
					SL(I, 26) = Math.Abs(MN(I, 21)) * 1000 / AIZ(I, 0)
					SL(I, 27) = Math.Abs(MN(I, 22)) * 1000 * 1000 / AIZ(I, 2)
					SL(I, 28) = SL(I, 26) / SL(I, 24) + SL(I, 27) / SL(I, 33)
					
					SL(I, 34) = D(23) * D(14)
					L22 = Math.Sqrt(AIZ(I, 7) / AIZ(I, 6))
					RCX1 = D(3) * 500 / L22
					RCX2 = D(11) * 500 / L22
					' D(15)=0 uses the 18/92/140/0.82/6700 curve scaled by D(33); any other value
					' uses the 16/79/185/1.2/5000 curve.
					If (D(15) = 0) Then
						If RCX1 <= 18 Then
							SL(I, 4) = CDbl(140 * (D(33) / 140) * D(14))
						ElseIf RCX1 <= 92 Then
							SL(I, 4) = CDbl((140 - 0.82 * (RCX1 - 18)) * (D(33) / 140) * D(14))
						Else
							SL(I, 4) = CDbl(12 * 10 ^ 5 / (67 * 10 ^ 2 + RCX1 ^ 2) * (D(33) / 140) * D(14))
						End If
						If RCX2 <= 18 Then
							SL(I, 14) = CDbl(140 * (D(33) / 140) * D(14))
						ElseIf RCX2 <= 92 Then
							SL(I, 14) = CDbl((140 - 0.82 * (RCX2 - 18)) * (D(33) / 140) * D(14))
						Else
							SL(I, 14) = CDbl(12 * 10 ^ 5 / (67 * 10 ^ 2 + RCX2 ^ 2) * (D(33) / 140) * D(14))
						End If
					Else
						If RCX1 <= 16 Then
							SL(I, 4) = CDbl(185 * (D(33) / 185) * D(14))
						ElseIf RCX1 <= 79 Then
							SL(I, 4) = CDbl((185 - 1.2 * (RCX1 - 16)) * (D(33) / 185) * D(14))
						Else
							SL(I, 4) = CDbl(12 * 10 ^ 5 / (50 * 10 ^ 2 + RCX1 ^ 2) * (D(33) / 185) * D(14))
						End If
						If RCX2 <= 16 Then
							SL(I, 14) = CDbl(185 * (D(33) / 185) * D(14))
						ElseIf RCX2 <= 79 Then
							SL(I, 14) = CDbl((185 - 1.2 * (RCX2 - 16)) * (D(33) / 185) * D(14))
						Else
							SL(I, 14) = CDbl(12 * 10 ^ 5 / (50 * 10 ^ 2 + RCX2 ^ 2) * (D(33) / 185) * D(14))
						End If
					End If
					SL(I, 25) = SL(I, 14)
					SL(I, 8) = Math.Abs(MN(I, 17)) * 1000 / (AIZ(I, 6) / H(I, 4))
					SL(I, 9) = Math.Abs(MN(I, 18)) * 1000 * 1000 / (AIZ(I, 8) / H(I, 4))
					SL(I, 10) = SL(I, 8) / SL(I, 4) + SL(I, 9) / SL(I, 34)
					' SL(I,11) and SL(I,22) take the absolute value of a combined sum, not a sum
					' of ratios.
					SL(I, 11) = Math.Abs(MN(I, 17) * 1000 / AIZ(I, 3) + Math.Abs(MN(I, 19)) * 1000 * 1000 / AIZ(I, 5))

					SL(I, 12) = Math.Abs(MN(I, 26) * 1000 / (H(I, 8) * D(35)))
					' Has the form
					' |MN(I,24)·1000·L²|/(8·D(20)·I′)+5·SL(I,0)/1000·L⁴/(384·D(20)·I′) with
					' L=D(3)·1000 and I′=AIZ(I,7)/H(I,4); SL(I,21) repeats it with D(11)·1000.
					SL(I, 32) = Math.Abs(MN(I, 24) * 1000 * (D(3) * 1000) ^ 2) / (8 * D(20) * AIZ(I, 7) / (H(I, 4) * 1)) + 5 * SL(I, 0) / 1000 * (D(3) * 1000) ^ 4 / (384 * D(20) * AIZ(I, 7) / (H(I, 4) * 1))
					SL(I, 18) = Math.Abs(MN(I, 11)) * 1000 / AIZ(I, 6) * H(I, 4)
					SL(I, 19) = Math.Abs(MN(I, 12)) * 1000 * 1000 / AIZ(I, 8) * H(I, 4)
					SL(I, 20) = SL(I, 18) / SL(I, 14) + SL(I, 19) / SL(I, 34)
					SL(I, 22) = Math.Abs(MN(I, 11) * 1000 / AIZ(I, 3) + Math.Abs(MN(I, 13)) * 1000 * 1000 / AIZ(I, 5)) * H(I, 4)
					SL(I, 23) = Math.Abs(MN(I, 25) * 1000 / (H(I, 8) * D(35)))
					SL(I, 21) = Math.Abs(MN(I, 24) * 1000 * (D(11) * 1000) ^ 2) / (8 * D(20) * AIZ(I, 7) / (H(I, 4) * 1)) + 5 * SL(I, 0) / 1000 * (D(11) * 1000) ^ 4 / (384 * D(20) * AIZ(I, 7) / (H(I, 4) * 1))
					SL(I, 29) = Math.Abs(MN(I, 23)) * 1000 / AIZ(I, 6) * H(I, 4)
					SL(I, 30) = Math.Abs(MN(I, 24)) * 1000 * 1000 / AIZ(I, 8) * H(I, 4)
					SL(I, 31) = SL(I, 29) / SL(I, 25) + SL(I, 30) / SL(I, 34)
				End If
			Next I
		Else
			For I = 0 To I3
				SL(I, 33) = D(22) * D(14)
				SL(I, 34) = D(23) * D(14)
				SL(I, 2) = CDbl(3 * D(20) * AIZ(I, 10) / ER ^ 3)
				SL(I, 22) = D(22) * D(14)
				SL(I, 23) = D(23) * D(14)
				If H(I, 2) = 0 Then
					SL(I, 1) = CDbl(2 * D(20) * AIZ(I, 1) / ER ^ 3)
					SL(I, 3) = CDbl(D(22) * D(14))
					SL(I, 5) = Math.Abs(MN(I, 37)) * 1000 / AIZ(I, 0)
					SL(I, 6) = Math.Abs(MN(I, 38)) * 1000 * 1000 / AIZ(I, 2)
					SL(I, 7) = SL(I, 5) + SL(I, 6)
				ElseIf H(I, 2) = 1 Then
					SL(I, 1) = CDbl(2 * D(20) * AIZ(I, 10) / ER ^ 3)
					SL(I, 3) = CDbl(D(22) * D(14))
					SL(I, 4) = CDbl(D(23) * D(14))
					SL(I, 5) = Math.Abs(MN(I, 37)) * 1000 / AIZ(I, 0)
					SL(I, 6) = Math.Abs(MN(I, 38)) * 1000 * 1000 / AIZ(I, 2)
					SL(I, 7) = SL(I, 5) + SL(I, 6)
					SL(I, 8) = Math.Abs(MN(I, 39)) * 1000 / AIZ(I, 6) * H(I, 4)
					SL(I, 9) = Math.Abs(MN(I, 40)) * 1000 * 1000 / AIZ(I, 8) * H(I, 4)
					SL(I, 10) = SL(I, 8) + SL(I, 9)
				End If
				L11 = Math.Sqrt(AIZ(I, 1) / AIZ(I, 0))
				' Unlike the D(0)=2 path, RCX1 uses the full D(45)·1000, not half a length.
				RCX1 = D(45) * 1000 / L11
				If RCX1 <= 18 Then
					SL(I, 11) = CDbl(140 * (D(22) / 140) * D(14))
				ElseIf RCX1 <= 92 Then
					SL(I, 11) = CDbl((140 - 0.82 * (RCX1 - 18)) * (D(22) / 140) * D(14))
				Else
					SL(I, 11) = CDbl(12 * 10 ^ 5 / (67 * 10 ^ 2 + RCX1 ^ 2) * (D(22) / 140) * D(14))
				End If
				
				SL(I, 22) = CDbl(D(22) * D(14))
				' SL(I,15) sums the ratios of the MN(I,33) and MN(I,34) terms to SL(I,11) and
				' SL(I,22).
				SL(I, 13) = Math.Abs(MN(I, 33)) * 1000 / AIZ(I, 0)
				SL(I, 14) = Math.Abs(MN(I, 34)) * 1000 * 1000 / AIZ(I, 2)
				SL(I, 15) = SL(I, 13) / SL(I, 11) + SL(I, 14) / SL(I, 22)
				If H(I, 2) <> 0 Then
					If H(I, 2) = 1 Then
						L22 = Math.Sqrt(AIZ(I, 7) / AIZ(I, 6))
						RCX2 = D(45) * 1000 / L22
						If (D(15) = 0) Then
							If RCX2 <= 18 Then
								SL(I, 12) = CDbl(140 * (D(23) / 140) * D(14))
							ElseIf RCX2 <= 92 Then
								SL(I, 12) = CDbl((140 - 0.82 * (RCX2 - 18)) * (D(23) / 140) * D(14))
							Else
								SL(I, 12) = CDbl(12 * 10 ^ 5 / (67 * 10 ^ 2 + RCX2 ^ 2) * (D(23) / 140) * D(14))
							End If
						Else
							If RCX2 <= 16 Then
								SL(I, 12) = CDbl(185 * (D(23) / 185) * D(14))
							ElseIf RCX2 <= 79 Then
								SL(I, 12) = CDbl((185 - 1.2 * (RCX2 - 16)) * (D(23) / 185) * D(14))
							Else
								SL(I, 12) = CDbl(12 * 10 ^ 5 / (50 * 10 ^ 2 + RCX2 ^ 2) * (D(23) / 185) * D(14))
							End If
						End If
						
						SL(I, 23) = CDbl(D(23) * D(14))
						SL(I, 16) = Math.Abs(MN(I, 35)) * 1000 / AIZ(I, 6) * H(I, 4)
						SL(I, 17) = Math.Abs(MN(I, 36)) * 1000 * 1000 / AIZ(I, 8) * H(I, 4)
						SL(I, 18) = SL(I, 16) / SL(I, 12) + SL(I, 17) / SL(I, 23)
						' Same form as the deflection-style terms above, with L=D(28)·1000, which
						' equals D(45)·1000.
						SL(I, 19) = Math.Abs(MN(I, 36) * 1000 * (D(28) * 1000) ^ 2) / (8 * D(20) * AIZ(I, 7) / (H(I, 4) * 1)) + 5 * SL(I, 0) / 1000 * (D(28) * 1000) ^ 4 / (384 * D(20) * AIZ(I, 7) / (H(I, 4) * 1))
						SL(I, 20) = Math.Abs(MN(I, 35) * 1000 / AIZ(I, 3) + Math.Abs(MN(I, 36)) * 1000 * 1000 / AIZ(I, 5)) * H(I, 4)
						SL(I, 21) = Math.Abs(MN(I, 41) * 1000 / (H(I, 8) * D(35))) * H(I, 4)
					End If
				End If
			Next I
		End If
		
		Q = D(5) + D(6)
		DOATU(0, 0) = CDbl(Q)
		' P15 now starts from Q, unlike the earlier sum, so it is Q+Σ DT(I,6)·DT(I,2).
		P15 = CDbl(Q)
		U1 = D(4) - (D(8) - D(7))
		For I = 0 To I2
			P15 = P15 + DT(I, 6) * DT(I, 2)
		Next I
		
		' With a single layer, DOATU(0,1) receives the full P15.
		If I4 = 1 Then
			
			DOATU(0, 0) = CDbl(Q)
			DOATU(0, 1) = CDbl(P15)
			DOATU(0, 2) = CDbl(DOATU(0, 0) + DT(0, 0) * DT(0, 2))
		Else
			' Each layer starts where the previous one ended and adds DT(I,0)·DT(I,2). For example
			' Q=10, DT(0,0)=2 and DT(0,2)=18 give 10 and 46, and layer 1 starts at 46. On this
			' path DOATU(I,1) stays 0 unless it is capped below.
			For I = 0 To I2
				If I = 0 Then
					DOATU(I, 0) = CDbl(Q)
					DOATU(I, 2) = CDbl(DOATU(I, 0) + DT(I, 0) * DT(I, 2))
				Else
					DOATU(I, 0) = CDbl(DOATU(I - 1, 2))
					DOATU(I, 2) = CDbl(DOATU(I, 0) + DT(I, 0) * DT(I, 2))
				End If
				If I = I2 Then
					Exit For
				End If
			Next I
		End If
		
		' For D(2)=1, values are capped at P15, and capping the end value also sets DOATU(I,1).
		If D(2) = 1 Then
			For I = 0 To I2
				If DOATU(I, 0) > P15 Then
					DOATU(I, 0) = P15
				End If
				If DOATU(I, 2) > P15 Then
					DOATU(I, 2) = P15
					DOATU(I, 1) = P15
				End If
			Next I
		End If
		
		' The writers read the arrays computed above, so they must run after the calculation; the
		' other tabs are disabled to match the chosen path.
		If D(0) = 1 Then
			TabPage2.Enabled = False
			TabPage3.Enabled = False
			TabControl1.SelectedIndex = 0
			Call TextBoxWrite()
		ElseIf D(0) = 2 Then
			TabPage1.Enabled = False
			TabPage3.Enabled = False
			TabControl1.SelectedIndex = 1
			Call TextBoxWrite1()
		Else
			TabPage1.Enabled = False
			TabPage2.Enabled = False
			TabControl1.SelectedIndex = 2
			Call TextBoxWrite2()
		End If
		' Reopens the same file and rewrites the same record numbers. TITLE and ComName in records
		' 1–2 are not rewritten, and L is saved for rows 0–6 only (records 50–70).
		filenum = FreeFile()
		FileOpen(filenum, savefile, OpenMode.Random)
		For I = 0 To 46
			J = I + 3
			FilePut(filenum, D(I), J)
		Next I
		J = 50
		For I = 0 To 6
			FilePut(filenum, L(I, 0), J)
			FilePut(filenum, L(I, 1), J + 1)
			FilePut(filenum, L(I, 2), J + 2)
			J = J + 3
		Next I
		J = 110
		For I = 0 To 9
			For I1 = 0 To 9
				FilePut(filenum, DT(I, I1), J + I1)
			Next I1
			J = J + 10
		Next I
		J = 220
		For I = 0 To 9
			FilePut(filenum, HS(I), J + I)
		Next I
		J = 240
		For I = 0 To 9
			For I1 = 0 To 19
				FilePut(filenum, H(I, I1), J + I1)
			Next I1
			J = J + 20
		Next I
		' SL rows are 35 records wide from 440, ending at 789.
		J = 440
		For I = 0 To 9
			For I1 = 0 To 34
				FilePut(filenum, SL(I, I1), J + I1)
			Next I1
			J = J + 35
		Next I
		' DOATU takes records 800–829, SN 840–849 and SB 850–860.
		J = 800
		For I = 0 To 9
			For I1 = 0 To 2
				FilePut(filenum, DOATU(I, I1), J + I1)
			Next I1
			J = J + 3
		Next I
		J = 840
		For I = 0 To 9
			FilePut(filenum, SN(I), J + I)
		Next I
		J = 850
		For I = 0 To 10
			FilePut(filenum, SB(I), J + I)
			
		Next I
		J = 870
		For I = 0 To 9
			For I1 = 0 To 19
				FilePut(filenum, AIZ(I, I1), J + I1)
			Next I1
			J = J + 20
		Next I
		' MN rows are 50 records wide from 1080, ending at 1579.
		J = 1080
		For I = 0 To 9
			For I1 = 0 To 49
				FilePut(filenum, MN(I, I1), J + I1)
			Next I1
			J = J + 50
		Next I
		' SX rows 0–15 take records 1590–1781, ending before KIRI at 1790.
		J = 1590
		For I = 0 To 15
			For I1 = 0 To 11
				FilePut(filenum, SX(I, I1), J + I1)
			Next I1
			J = J + 12
		Next I
		J = 1790
		For I = 0 To 9
			For I1 = 0 To 9
				FilePut(filenum, KIRI(I, I1), J + I1)
			Next I1
			J = J + 10
		Next I
		FileClose(filenum)
	End Sub
End Class
