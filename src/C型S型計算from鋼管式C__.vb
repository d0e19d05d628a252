' Computes pile checks over the shared Hensu state: a lateral analysis in log space using a
' standard-curve table, a displacement check against an allowable value, section stress checks,
' and axial bearing capacity from soil layers. cal_kokn stores moments, displacements and log
' coefficients into KuiDanmenCal(...).CS(TSw) and .Henni(TSw). nkr_kokn later reads CS(TSw).mmax,
' so it must run after cal_kokn for the same TSw. It then passes each section to set_strs or
' set_strs_hs. For bearing capacity, set_Nca fills the per-layer arrays, Cp and n of a ru_uckm.
' set_uckm_rak or set_nkbr_rak then turn these into resistances, the ru() slots and a pass flag.
Option Strict Off
Option Explicit On
Module C型S型計算from鋼管式C__
	
	
	''' <summary>
	''' Handles each active case (Kento(jj).Sw &lt;&gt; 0) for both section variants i = 0 and 1,
	''' and only for row 0 of KuiDanmenCal. It forms three logs: lRx from KuiY, lRbk from
	''' AREA*len/1000 and lRei from the stiffness. From these it builds the log load ts and brackets
	''' ts in the standard-curve table. It interpolates four table columns, adds the log
	''' coefficients back and exponentiates. The results are stored in CS(TSw) and Henni(TSw).
	''' </summary>
	Function cal_kokn(ByVal TSw As Integer) As Object
		Dim ii As Integer
		Dim jj As Integer
		Dim Es6 As Double
		Dim lbs As Double
		Dim base_300 As Double
		Dim base_310 As Double
		Dim sw As Integer
		Dim m As Double
		Dim MakeR As Double
		Dim jou_ji As Double
		Dim Rx As Double
		Dim lRx As Double
		Dim Rbk As Double
		Dim lRbk As Double
		Dim ei As Double
		Dim lRei As Double
		Dim lMs As Double
		Dim lmK As Double
		Dim MmK As Double
		Dim AREA As Double
		Dim ts As Double
		Dim LRt As Double
		Dim LRm As Double
		Dim LRi As Double
		Dim LRy As Double
		Dim len As Double
		Dim llm1() As Double
		Dim llm12 As Double
		Dim llm13 As Double
		Dim lyo As Double
		Dim lTi() As Double
		Dim lmax2() As Double
		Dim ly0() As Double
		Dim li0() As Double
		Dim i, u As Integer
		Dim ll1 As Double
		Dim hk As Double
		Dim y0K As Double
		Dim i0K As Double
		Dim lTK As Double
		Dim lys As Double
		Dim lis As Double
		Dim lKi As Double
		Dim zT As Double
		Dim z As Double
		Dim n As Double
		Dim k As Double
		Dim dlt_a1 As Double
		Dim dlt1, dlt2 As Double
		Dim lmax() As Double
		Dim dLTs As Double
		Dim llm2 As Double
		Dim yo1 As Double
		Dim Hnt As Integer
		Dim xK As Double
		Es6 = Hensu.Kui.Es * 1000000
		base_300 = 1
		base_310 = 10000
		MakeR = 1000
		base_300 = 1
		base_310 = 10 ^ 4
		MakeR = 1000
		' lmax holds the four multipliers on lRx, in the order used for LRt, LRm, LRi and LRy.
		' KentoPtn 3 uses 5 to 8; any other value uses 7 to 10.
		ReDim lmax(3)
		If (Hensu.Kui.KentoPtn = 3) Then
			lmax(0) = 5
			lmax(1) = 6
			lmax(2) = 7
			lmax(3) = 8
		Else
			lmax(0) = 7
			lmax(1) = 8
			lmax(2) = 9
			lmax(3) = 10
		End If
		For jj = 0 To 9 Step 1
			If Hensu.Kento(jj).Sw <> 0 Then
				For i = 0 To 1 Step 1
					' mAve and mZon are reset on every pass. mAvs and mZos always take element 1
					' of the inputs, whatever KcPtn or KsPtn select.
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).mAve = 0
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).mZon = 0
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).mAvs = Hensu.Kui.KcInput(1)
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).mZos = Hensu.Kui.KsInput(1)
					' AREA depends on KentoPtn and on the matching pattern. Pattern 0 takes the
					' input as is, 1 uses the power law Nskskc and 2 uses the log-log line N_kskc.
					' For any other combination AREA keeps its value from the previous pass, which
					' is 0 on the first.
					If (Hensu.Kui.KentoPtn = 3) Then
						If (Hensu.Kui.KcPtn = 0) Then
							AREA = Hensu.Kui.KcInput(Hensu.Kui.KcPtn)
						ElseIf (Hensu.Kui.KcPtn = 1) Then
							AREA = Nskskc(Hensu.Kui.KentoPtn, Hensu.Kui.KcInput(Hensu.Kui.KcPtn))
						ElseIf (Hensu.Kui.KcPtn = 2) Then
							AREA = N_kskc(Hensu.Kui.KentoPtn, Hensu.Kui.KcInput(Hensu.Kui.KcPtn))
						End If
					ElseIf (Hensu.Kui.KentoPtn = 4) Then
						If (Hensu.Kui.KsPtn = 0) Then
							AREA = Hensu.Kui.KsInput(Hensu.Kui.KsPtn)
						ElseIf (Hensu.Kui.KsPtn = 1) Then
							AREA = Nskskc(Hensu.Kui.KentoPtn, Hensu.Kui.KsInput(Hensu.Kui.KsPtn))
						ElseIf (Hensu.Kui.KsPtn = 2) Then
							AREA = N_kskc(Hensu.Kui.KentoPtn, Hensu.Kui.KsInput(Hensu.Kui.KsPtn))
						End If
					End If
					' Only TSw 1 under Kento方法 1 scales AREA by BubunKui(3, Jou). Otherwise the
					' factor stays 1.
					jou_ji = 1
					If (TSw = 1 And Hensu.Jo.Kento方法 = 1) Then
						jou_ji = Hensu.BubunKui(3, Hensu.Kento(jj).Jou)
					End If
					AREA = AREA * jou_ji
					' base_300 is 1, so Rx equals KuiY. A non-positive Rx cannot be logged, so
					' after the message lRx is set to 0, which makes every dLTs term below zero.
					Rx = Hensu.Kento(jj).KuiY(TSw) / base_300
					If Rx > 0 Then
						lRx = funMarume(Log10(Rx), 0.001, 0)
					Else
						MsgBox("logの真数が0以下になったため、計算を続行するためCS(" & jj & ", " & TSw & ").lRxを0としました。", MsgBoxStyle.Critical, "計算時エラー【cal_kokn()】")
						lRx = 0
					End If
					lbs = Hensu.Kui.JyudanKankaku
					' Variant 0 takes the first segment's d, a and I_. Variant 1 scans segments up
					' to the first one with TugiTeFlg = 1 and keeps the one with the smallest d;
					' ties go to the later segment because of >=. If segment 0 is already flagged,
					' len stays 99999.9999 and llm2 keeps the value from the i = 0 pass.
					If (i = 0) Then
						len = Hensu.KuiDanmenCal(jj, 0, i).d(0)
						m = Hensu.KuiDanmenCal(jj, 0, i).a(0)
						llm2 = Hensu.KuiDanmenCal(jj, 0, i).I_(0)
					Else
						len = 99999.9999
						For u = 0 To Hensu.KuiDanmenCal(jj, 0, i).SouN - 1
							If (Hensu.KuiDanmenCal(jj, 0, i).TugiTeFlg(u) = 1) Then
								Exit For
							End If
							If (len >= Hensu.KuiDanmenCal(jj, 0, i).d(u)) Then
								len = Hensu.KuiDanmenCal(jj, 0, i).d(u)
								m = Hensu.KuiDanmenCal(jj, 0, i).a(u)
								llm2 = Hensu.KuiDanmenCal(jj, 0, i).I_(u)
							End If
						Next
					End If
					' llm12 first holds I_ times Es*10^6. Further down it is reused for an
					' interpolated log value.
					llm12 = llm2 * Es6
					' Rbk is AREA*len/1000 and ei is llm12/10^4, each passed through funMarume at
					' 0.001 before log10 is taken.
					Rbk = funMarume(AREA * len / MakeR, 0.001, 0)
					lRbk = funMarume(Log10(Rbk), 0.001, 0)
					ei = funMarume(llm12 / base_310, 0.001, 0)
					lRei = funMarume(Log10((ei)), 0.001, 0)
					' Each coefficient is cal_R(lmax(k)*lRx, lRei, lRbk) = lmax(k)*lRx - lRei +
					' 2*lRbk; LRi and LRy pass 2*lRei instead. Example: lmax(0) = 5, lRx = 0.1,
					' lRei = 2 and lRbk = 1 give LRt = 0.5 - 2 + 2 = 0.5.
					dLTs = lmax(0) * lRx
					LRt = cal_R(dLTs, lRei, lRbk)
					dLTs = lmax(1) * lRx
					LRm = cal_R(dLTs, lRei, lRbk)
					dLTs = lmax(2) * lRx
					LRi = cal_R(dLTs, 2 * lRei, lRbk)
					dLTs = lmax(3) * lRx
					LRy = cal_R(dLTs, 2 * lRei, lRbk)
					' ts is log10 of the absolute horizontal load minus LRt, so the sign of KuiH
					' has no effect. A near-zero KuiH is handled after the results are stored.
					ts = funMarume(Log10(System.Math.Abs(Hensu.Kento(jj).KuiH(TSw))) - LRt, 0.001, 0)
					' Fresh zeroed two-element arrays on each pass mean the bracket rows never
					' carry over from an earlier case. Element 0 receives the last table row at or
					' above ts and element 1 the first row below it.
					Dim bufKentouLtVal(1) As Double
					bufKentouLtVal(0) = 0
					bufKentouLtVal(1) = 0
					lmax2 = bufKentouLtVal
					Dim bufKentouLmax1Val(1) As Double
					bufKentouLmax1Val(0) = 0
					bufKentouLmax1Val(1) = 0
					llm1 = bufKentouLmax1Val
					Dim bufKentouLy0Val(1) As Double
					bufKentouLy0Val(0) = 0
					bufKentouLy0Val(1) = 0
					ly0 = bufKentouLy0Val
					Dim bufKentouLi0Val(1) As Double
					bufKentouLi0Val(0) = 0
					bufKentouLi0Val(1) = 0
					li0 = bufKentouLi0Val
					Dim bufKentouLtZEROVal(1) As Double
					bufKentouLtZEROVal(0) = 0
					bufKentouLtZEROVal(1) = 0
					lTi = bufKentouLtZEROVal
					' find_kjn_hyo fills the arrays in parameter order: lmax2 gets the table's lt
					' column, llm1 its lmax column, ly0 its llm1 column, li0 its ly0 column and
					' lTi its li0 column. On return 1 or 2 a message is shown and the calculation
					' continues with whatever the arrays hold.
					sw = find_kjn_hyo(Hensu.Kui.KentoPtn, ts, lmax2, llm1, ly0, li0, lTi)
					If sw = 1 Then
						MsgBox("logTs値[" & Format(ts, "0.000") & "]が基準曲線表の上限[13.0]を上回ったためLogT値が検索できませんでした。帳票を確認して下さい。", MsgBoxStyle.Critical, "計算時エラー【cal_kokn()】")
					ElseIf sw = 2 Then
						MsgBox("logTs値[" & Format(ts, "0.000") & "]が基準曲線表の下限[-11.5]を下回ったためLogT値が検索できませんでした。帳票を確認して下さい。", MsgBoxStyle.Critical, "計算時エラー【cal_kokn()】")
					End If
					' k is the lt span of the bracket; z, zT, xK and hk are the spans of the four
					' value columns. cal_hi interpolates each column at ts from the lower row.
					' Example: lt 2.0 and 1.5, column values 0.4 and 0.2, ts 1.8 give 0.2 + (1.8 -
					' 1.5)*0.2/0.5 = 0.32.
					k = lmax2(0) - lmax2(1)
					z = llm1(0) - llm1(1)
					zT = ly0(0) - ly0(1)
					xK = li0(0) - li0(1)
					hk = lTi(0) - lTi(1)
					yo1 = cal_hi(llm1(1), ts, lmax2(1), z, k)
					llm12 = cal_hi(ly0(1), ts, lmax2(1), zT, k)
					lys = cal_hi(li0(1), ts, lmax2(1), xK, k)
					lis = cal_hi(lTi(1), ts, lmax2(1), hk, k)
					' Adding the coefficients back undoes the normalisation. The first column
					' takes LRm, the second lRx, the third LRy and the fourth LRi.
					lMs = yo1 + LRm
					lmK = llm12 + lRx
					i0K = lys + LRy
					lKi = lis + LRi
					' Back from log space: llm13 = 10^lMs and ll1 = 10^lmK. y0K is 10^i0K times
					' 100. lTK is scaled by 1000 before funMarume and divided back, so it keeps
					' three more decimals than the other values.
					llm13 = funMarume(10 ^ lMs, 0.001, 0)
					ll1 = funMarume(10 ^ lmK, 0.001, 0)
					y0K = funMarume(((10 ^ i0K)) * 100, 0.001, 0)
					lTK = funMarume(((10 ^ lKi) * MakeR), 0.001, 0) / MakeR
					MmK = llm13
					' lyo, stored as CS.len, is 1.5 times ll1.
					lyo = funMarume(1.5 * ll1, 0.001, 0)
					' The CS_変位 outputs are zeroed first. k, z and zT are reused as ByRef outputs
					' now that their interpolation role is over.
					dlt_a1 = 0
					dlt1 = 0
					dlt2 = 0
					n = 0
					k = 0
					z = 0
					zT = 0
					Hnt = CS_変位(jj, Hensu.Kui.Es * 100, llm2 * (base_310 * base_310), y0K, lTK, lbs, dlt_a1, dlt1, dlt2, n, k, z, zT)
					Hensu.KuiDanmenCal(jj, 0, i).Henni(TSw).ZQ = dlt_a1
					Hensu.KuiDanmenCal(jj, 0, i).Henni(TSw).Q0 = dlt1
					' CS_変位 returns RH multiplied by 100, so it is divided here to store the
					' height as Get_Rh gives it.
					Hensu.KuiDanmenCal(jj, 0, i).Henni(TSw).Rh = dlt2 / 100
					Hensu.KuiDanmenCal(jj, 0, i).Henni(TSw).Dlt1 = n
					Hensu.KuiDanmenCal(jj, 0, i).Henni(TSw).Dlt2 = k
					Hensu.KuiDanmenCal(jj, 0, i).Henni(TSw).Dlt3 = z
					Hensu.KuiDanmenCal(jj, 0, i).Henni(TSw).ZDlt = zT
					Hensu.KuiDanmenCal(jj, 0, i).Henni(TSw).Hnt = Hnt
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).mKsc = AREA
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).Rx = Rx
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lRx = lRx
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).Rbk = Rbk
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lRbk = lRbk
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).Rei = ei
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lRei = lRei
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lRt = LRt
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lRm = LRm
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lRi = LRi
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lRy = LRy
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).Ts = ts
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lMs = yo1
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lls = llm12
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lys = lys
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lis = lis
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lKM = lMs
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lKl = lmK
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lKy = i0K
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lKi = lKi
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).MmK = llm13
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lmK = ll1
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).y0K = y0K
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).i0K = lTK
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).mmax = MmK
					Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).len = lyo
					' The bracket rows are stored with the same one-column shift as the
					' find_kjn_hyo call, so CS.lT holds the table's lt values.
					For ii = 0 To 1
						Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lT(ii) = lmax2(ii)
						Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).lmax2(ii) = llm1(ii)
						Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).llm1(ii) = ly0(ii)
						Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).ly0(ii) = li0(ii)
						Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).li0(ii) = lTi(ii)
					Next
					' A horizontal load below 0.0001 in size overrides the computed results: total
					' displacement 0, pass flag 1, and mmax and len 0, whatever the log steps
					' produced.
					If System.Math.Abs(Hensu.Kento(jj).KuiH(TSw)) < 0.0001 Then
						Hensu.KuiDanmenCal(jj, 0, i).Henni(TSw).ZDlt = 0
						Hensu.KuiDanmenCal(jj, 0, i).Henni(TSw).Hnt = 1
						Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).mmax = 0
						Hensu.KuiDanmenCal(jj, 0, i).CS(TSw).len = 0
					End If
				Next
			End If
		Next
		
	End Function
	''' <summary>
	''' Evaluates a straight line in log-log space at nx. The line runs through (1, 520) and (100,
	''' 8400) when sw is 3, otherwise through (0.5, 550) and (100, 13000). Example: for sw 3 and nx
	''' 10, log10(nx) lies halfway between the end points, so the result is sqrt(520*8400), about
	''' 2090, before funMarume at 0.1. Inputs below 0.0001 return 0, so log10 is never taken of zero
	''' or a negative.
	''' </summary>
	Function N_kskc(ByVal sw As Integer, ByVal nx As Double) As Double
		Dim x1 As Double
		Dim y1 As Double
		Dim x2 As Double
		Dim y2 As Double
		Dim a As Double
		Dim mk As Double
		If nx < 0.0001 Then
			N_kskc = 0
			Exit Function
		End If
		a = Log10(nx)
		If (sw = 3) Then
			x1 = Log10(1)
			y1 = Log10(520)
			x2 = Log10(100)
			y2 = Log10(8400)
		Else
			x1 = Log10(0.5)
			y1 = Log10(550)
			x2 = Log10(100)
			y2 = Log10(13000)
		End If
		mk = 10 ^ (y1 + (y2 - y1) * (a - x1) / (x2 - x1))
		N_kskc = funMarume(mk, 0.1, 0)
	End Function
	''' <summary>
	''' Power law in nx: 540*nx^0.648 when sw is 3, otherwise 592*nx^0.654. nx = 1 gives 540 or 592,
	''' then funMarume at 0.1.
	''' </summary>
	Public Function Nskskc(ByVal sw As Integer, ByVal nx As Double) As Double
		Dim m As Double
		m = 592 * nx ^ 0.654
		If (sw = 3) Then
			m = 540 * nx ^ 0.648
		End If
		Nskskc = funMarume(m, 0.1, 0)
	End Function
	Function cal_R(ByVal rx As Double, ByVal rei As Double, ByVal lrbk As Double) As Double
		Dim a As Double
		a = rx - rei + 2 * lrbk
		cal_R = funMarume(a, 0.001, 0)
	End Function
	''' <summary>
	''' Picks the table by KntSw: 3 selects Taisu(0), any other value Taisu(1). Rows are read as
	''' descending in lt. Each row with lt &gt;= ts is copied into element 0, and the loop stops at
	''' the first row with lt &lt; ts, which goes into element 1. Returns 1 when the first row
	''' already lies below ts, 2 when the loop ends with i = 50, otherwise 0. On 1 or 2, element 1
	''' is left untouched.
	''' </summary>
	Public Function find_kjn_hyo(ByVal KntSw As Integer, ByVal ts As Double, ByRef lt() As Double, ByRef lmax() As Double, ByRef llm1() As Double, ByRef ly0() As Double, ByRef li0() As Double) As Integer
		Dim ht As Integer
		Dim i As Integer
		Dim sw As Integer
		If (KntSw = 3) Then
			ht = 0
		Else
			ht = 1
		End If
		sw = 0
		For i = 0 To Hensu.Taisu(ht).N - 1
			If (Hensu.Taisu(ht).lt(i) < ts) Then
				sw = 1
				Exit For
			End If
			lt(0) = Hensu.Taisu(ht).lt(i)
			lmax(0) = Hensu.Taisu(ht).lmax(i)
			llm1(0) = Hensu.Taisu(ht).llm1(i)
			ly0(0) = Hensu.Taisu(ht).ly0(i)
			li0(0) = Hensu.Taisu(ht).li0(i)
		Next
		If (i = 0) Then
			find_kjn_hyo = 1
			Exit Function
		ElseIf (i = 50) Then
			find_kjn_hyo = 2
			Exit Function
		End If
		lt(1) = Hensu.Taisu(ht).lt(i)
		lmax(1) = Hensu.Taisu(ht).lmax(i)
		llm1(1) = Hensu.Taisu(ht).llm1(i)
		ly0(1) = Hensu.Taisu(ht).ly0(i)
		li0(1) = Hensu.Taisu(ht).li0(i)
		find_kjn_hyo = 0
	End Function
	''' <summary>
	''' Linear interpolation anchored at the lower bracket row: s_s + (logTs - logT2)*s_k/ss, where
	''' s_k and ss are the value span and the lt span. The result passes through funMarume at 0.001.
	''' </summary>
	Function cal_hi(ByVal s_s As Double, ByVal logTs As Double, ByVal logT2 As Double, ByVal s_k As Double, ByVal ss As Double) As Double
		Dim a As Double
		a = s_s + (logTs - logT2) * s_k / ss
		cal_hi = funMarume(a, 0.001, 0)
	End Function
	
	''' <summary>
	''' Sums the contributions of the lateral load entries into ZQ, scales by the longitudinal
	''' spacing and forms three displacement terms. Returns -1 after a message when the scaled wall
	''' height is below 0.001. Returns 1 when the total is within Kui.Henni(Jou) and 0 otherwise.
	''' All ByRef outputs are zeroed first, so an early exit leaves them 0 except RH.
	''' </summary>
	Public Function CS_変位(ByVal WKnt As Integer, ByVal E_ As Double, ByVal I_ As Double, ByVal y0 As Double, ByVal i0 As Double, ByVal w縦断方向間隔 As Double, ByRef ZQ As Double, ByRef Q0 As Double, ByRef RH As Double, ByRef dlt1 As Double, ByRef dlt2 As Double, ByRef dlt3 As Double, ByRef Zdlt As Double) As Integer
		Dim jj As Integer
		Dim i As Integer
		Dim dd As Double
		Dim d2 As Double
		Dim Qq As Double
		ZQ = 0
		Q0 = 0
		RH = 0
		dlt1 = 0
		dlt2 = 0
		dlt3 = 0
		Zdlt = 0
		' RH is Get_Rh times 100. Each load height is divided by RH/100, which is the unscaled
		' height.
		RH = Get_Rh(WKnt) * 100
		If RH < 0.001 Then
			MsgBox("壁高が不正です[rh=" & Format(RH, "0.000") & "] kokn_heni()")
			CS_変位 = -1
			Exit Function
		End If
		For jj = 0 To 20 Step 1
			If Hensu.Kento(WKnt).Sw <> 0 Then
				' Only groups 2, 3, 5, 7 and 9 to 18 with at least one entry contribute; groups 0,
				' 1, 4, 6, 8, 19 and 20 are skipped. The Sw test depends only on WKnt, so it gates
				' all groups at once.
				If ((Hensu.Q(WKnt, jj).N >= 1) AndAlso ((jj = 2) Or (jj = 3) Or (jj = 5) Or (jj = 7) Or (jj = 9) Or (jj = 10) Or (jj = 11) Or (jj = 12) Or (jj = 13) Or (jj = 14) Or (jj = 15) Or (jj = 16) Or (jj = 17) Or (jj = 18))) Then
					For i = 0 To Hensu.Q(WKnt, jj).N - 1
						' dd is the relative height and d2 = (3 - dd)*dd^2/6. Example: hh 2 over a
						' height of 4 gives dd = 0.5, d2 = 2.5*0.25/6 = 0.104, and PH 10 gives Qq
						' = 1.04.
						dd = funMarume(Hensu.Q(WKnt, jj).hh(i) / (RH / 100), 0.001, 0)
						d2 = funMarume(((3 - dd) * (dd ^ 2) / 6), 0.001, 0)
						Qq = funMarume(Hensu.Q(WKnt, jj).PH(i) * d2, 0.001, 0)
						Hensu.Q(WKnt, jj).dd(i) = dd
						Hensu.Q(WKnt, jj).d2(i) = d2
						Hensu.Q(WKnt, jj).Qq(i) = Qq
						ZQ = ZQ + Qq
					Next
					' dd, d2, Qq and Rh are written back into the shared Hensu.Q entries as well
					' as summed.
					Hensu.Q(WKnt, jj).Rh = RH / 100
				End If
			End If
		Next
		' dlt1 is y0 as given, dlt2 is Q0*RH^3/(E_*I_) and dlt3 is i0*RH.
		Q0 = funMarume(ZQ * w縦断方向間隔, 0.001, 0)
		dlt1 = y0
		dlt2 = Q0 * (RH ^ 3) / (E_ * I_)
		dlt3 = i0 * RH
		dlt1 = funMarume(dlt1, 0.001, 0)
		dlt2 = funMarume(dlt2, 0.001, 0)
		dlt3 = funMarume(dlt3, 0.001, 0)
		' Absolute values are summed, so terms of opposite sign never cancel each other.
		Zdlt = funMarume(System.Math.Abs(dlt1) + System.Math.Abs(dlt2) + System.Math.Abs(dlt3), 0.001, 0)
		If Zdlt <= Hensu.Kui.Henni(Hensu.Kento(WKnt).Jou) Then
			CS_変位 = 1
		Else
			CS_変位 = 0
		End If
	End Function
	''' <summary>
	''' Uses the same load summation, rounding and allowable check as CS_変位. Only dlt1 and dlt3
	''' differ, built from Beta, sh0 and rH0: dlt1 = (1 + Beta*sh0)*rH0/(2*E_*I_*Beta^3) and dlt3 =
	''' (1 + 2*Beta*sh0)*rH0*RH/(2*E_*I_*Beta^2). Changes to the summation need to be made in both
	''' functions.
	''' </summary>
	Function Chan_変位(ByVal WKnt As Integer, ByVal E_ As Double, ByVal I_ As Double, ByVal Beta As Double, ByVal sh0 As Double, ByVal rH0 As Double, ByVal w縦断方向間隔 As Double, ByRef ZQ As Double, ByRef Q0 As Double, ByRef RH As Double, ByRef dlt1 As Double, ByRef dlt2 As Double, ByRef dlt3 As Double, ByRef Zdlt As Double) As Integer
		Dim jj As Integer
		Dim i As Integer
		Dim dd As Double
		Dim d2 As Double
		Dim Qq As Double
		ZQ = 0
		Q0 = 0
		RH = 0
		dlt1 = 0
		dlt2 = 0
		dlt3 = 0
		Zdlt = 0
		RH = Get_Rh(WKnt) * 100
		If RH < 0.001 Then
			MsgBox("壁高が不正です[rh=" & Format(RH, "0.000") & "] kokn_heni()")
			Chan_変位 = -1
			Exit Function
		End If
		For jj = 0 To 20 Step 1
			If Hensu.Kento(WKnt).Sw <> 0 Then
				If ((Hensu.Q(WKnt, jj).N >= 1) AndAlso ((jj = 2) Or (jj = 3) Or (jj = 5) Or (jj = 7) Or (jj = 9) Or (jj = 10) Or (jj = 11) Or (jj = 12) Or (jj = 13) Or (jj = 14) Or (jj = 15) Or (jj = 16) Or (jj = 17) Or (jj = 18))) Then
					For i = 0 To Hensu.Q(WKnt, jj).N - 1
						dd = funMarume(Hensu.Q(WKnt, jj).hh(i) / (RH / 100), 0.001, 0)
						d2 = funMarume(((3 - dd) * (dd ^ 2) / 6), 0.001, 0)
						Qq = funMarume(Hensu.Q(WKnt, jj).PH(i) * d2, 0.001, 0)
						Hensu.Q(WKnt, jj).dd(i) = dd
						Hensu.Q(WKnt, jj).d2(i) = d2
						Hensu.Q(WKnt, jj).Qq(i) = Qq
						ZQ = ZQ + Qq
					Next
					Hensu.Q(WKnt, jj).Rh = RH / 100
				End If
			End If
		Next
		Q0 = funMarume(ZQ * w縦断方向間隔, 0.001, 0)
		dlt1 = (1 + Beta * sh0) * rH0 / (2 * E_ * I_ * (Beta ^ 3))
		dlt2 = Q0 * RH ^ 3 / (E_ * I_)
		dlt3 = (1 + 2 * Beta * sh0) * rH0 * RH / (2 * E_ * I_ * Beta ^ 2)
		dlt1 = funMarume(dlt1, 0.001, 0)
		dlt2 = funMarume(dlt2, 0.001, 0)
		dlt3 = funMarume(dlt3, 0.001, 0)
		Zdlt = funMarume(System.Math.Abs(dlt1) + System.Math.Abs(dlt2) + System.Math.Abs(dlt3), 0.001, 0)
		If Zdlt <= Hensu.Kui.Henni(Hensu.Kento(WKnt).Jou) Then
			Chan_変位 = 1
		Else
			Chan_変位 = 0
		End If
	End Function
	''' <summary>
	''' Returns TenbaLv minus the first hh of the soil data for row WRetu (default 0) and the case's
	''' Jou, through funMarume at 0.001.
	''' </summary>
	Public Function Get_Rh(ByVal WKnt As Integer, Optional ByVal WRetu As Integer = 0) As Double
		Dim rh As Double
		rh = Hensu.TenbaLv - Hensu.Dositu_Cal(WRetu, Hensu.Kento(WKnt).Jou).hh(0)
		Get_Rh = funMarume(rh, 0.001, 0)
	End Function
	''' <summary>
	''' Covers each active case, every pile row and both section variants. A copy of the section
	''' gets axial load, moment, effective length, slenderness, area and section modulus, then goes
	''' through the stress check, and the copy is written back. It reads CS(TSw).mmax, so cal_kokn
	''' must already have run for the same TSw. The return value is always 0.
	''' </summary>
	Public Function nkr_kokn(ByVal TSw As Integer) As Integer
		Dim lTteisu As Double
		Dim WLtei As Double
		Dim zBeru As Double
		Dim jj, RN, SWL, i, u As Integer
		Dim AveLTSum As Double
		Dim LTSum As Double
		Dim tK As Double
		Dim lT0 As Double
		Dim m As Double
		Dim i0 As Double
		Dim z0 As Double
		For jj = 0 To 9 Step 1
			If Hensu.Kento(jj).Sw <> 0 Then
				For RN = 0 To Hensu.Kui.RetuN - 1
					' lTteisu = 1 is the threshold that the running sum of bet*l must pass.
					lTteisu = 1
					SWL = 0
					Do
						AveLTSum = 0
						LTSum = 0
						Dim DKui As Kyo構造体.KuiDanmenPara
						DKui.ini(Hensu.KuiDanmenCal(jj, RN, SWL).SouN)
						DKui.Copy(Hensu.KuiDanmenCal(jj, RN, SWL))
						' zBeru is the depth where the running sum passes 1.001. Example: layers
						' (bet 0.3, l 2) and (bet 0.5, l 2): the sum is 0.6 after the first, the
						' second would pass 1, so zBeru = (1.001 - 0.6)/0.5 = 0.802, plus 2 gives
						' 2.802. If the sum never passes, zBeru keeps its value from the previous
						' pass, which is 0 on the first.
						For i = 0 To DKui.SouN - 1
							WLtei = funMarume(DKui.bet(i) * DKui.l(i), 0.000001, 0)
							If (AveLTSum + WLtei) > lTteisu Then
								zBeru = funMarume(((lTteisu + 0.001 - AveLTSum) / DKui.bet(i)), 0.001, 0)
								zBeru = LTSum + zBeru
								Exit For
							End If
							AveLTSum = AveLTSum + WLtei
							LTSum = LTSum + DKui.l(i)
						Next
						' tK is zBeru minus sh. The ZakutuPtn test below therefore makes zktl
						' either sh or sh + tK, which equals zBeru.
						tK = zBeru - DKui.sh
						DKui.ORyokuAll.jik1 = Hensu.Kento(jj).KuiV(TSw)
						' Same variant choice as in cal_kokn, also carrying the section modulus
						' Zz.
						If (SWL = 0) Then
							lT0 = DKui.d(0)
							m = DKui.a(0)
							i0 = DKui.I_(0)
							z0 = DKui.Zz(0)
						Else
							lT0 = 99999.9999
							For u = 0 To DKui.SouN - 1
								If (DKui.TugiTeFlg(u) = 1) Then
									Exit For
								End If
								If (lT0 >= DKui.d(u)) Then
									lT0 = DKui.d(u)
									m = DKui.a(u)
									i0 = DKui.I_(u)
									z0 = DKui.Zz(u)
								End If
							Next
						End If
						DKui.ORyokuAll.MmaxAL1 = System.Math.Abs(DKui.CS(TSw).mmax)
						If (Hensu.Kui.ZakutuPtn = 0) Then
							DKui.ORyokuAll.zktl = funMarume(DKui.sh, 0.001, 0)
						Else
							DKui.ORyokuAll.zktl = funMarume(DKui.sh + tK, 0.001, 0)
						End If
						DKui.CS(TSw).d = lT0
						DKui.CS(TSw).a = m
						DKui.CS(TSw).I_ = i0
						' r = sqrt(I/A) and lbr = zktl/r. Example: I 0.0002 and A 0.02 give r =
						' 0.1, and zktl 3 gives lbr = 30.
						DKui.ORyokuAll.r = funMarume(System.Math.Sqrt(i0 / m), 0.001, 0)
						DKui.ORyokuAll.lbr = funMarume(DKui.ORyokuAll.zktl / DKui.ORyokuAll.r, 0.001, 0)
						DKui.ORyokuAll.a = m
						DKui.ORyokuAll.zzz = z0
						' Kento方法 1 selects set_strs_hs, any other value set_strs; both receive
						' ptsw 0, so no joint reduction is applied.
						If Hensu.Jo.Kento方法 = 1 Then
							set_strs_hs(Hensu.Kento(jj).Jou, RN, DKui.ORyokuAll, 0, Hensu.Kui.KuiPtn1(RN))
						Else
							set_strs(Hensu.Kento(jj).Jou, RN, DKui.ORyokuAll, 0, Hensu.Kui.KuiPtn1(RN))
						End If
						' The updated copy replaces the shared entry. Without this step the
						' stresses computed on DKui would not reach KuiDanmenCal.
						Hensu.KuiDanmenCal(jj, RN, SWL).Copy(DKui)
						SWL = SWL + 1
					Loop Until SWL = 2
				Next
			End If
		Next
		nkr_kokn = 0
	End Function
	''' <summary>
	''' Computes bearing capacity for Siji_DasetuPtn 2, 3 or 4. It first sums skin friction per
	''' layer from sand N (nvili) and cohesive values (caili), then works out the tip value Qd1,
	''' applies the factor F and compares the adjusted resistance ru(11) with the load N_W. Returns
	''' -1 after a message when Qd1 or ru(5) fails the range check, otherwise 0.
	''' </summary>
	Public Function set_nkbr_rak(ByVal Ksw As Integer, ByVal KNo As Integer, ByVal Jyo As Integer, ByVal R As Integer, ByVal vi As Double, ByRef Wuckm As Kyo構造体.ru_uckm) As Integer
		Dim nviSum As Double
		Dim WSumbr As Double
		Dim Qd1 As Double
		Dim WLtei As Double
		Dim zBeru As Double
		Dim y As Integer
		Call PrnKui.Cal支持力用杭重量W(Ksw, KNo, Jyo, R, vi, Wuckm)
		nviSum = 0
		WSumbr = 0
		Qd1 = 0
		For y = 0 To Wuckm.n - 1
			Wuckm.li(y) = funMarume(Wuckm.li(y), 0.001, 0)
			' Pattern 2 caps cai only when slip is 0, and f_cai records the capped value. Sand
			' layers give 2*li*N. Cohesive layers give 0.8*li*cai when slip is 0, otherwise
			' li*cai.
			If (Hensu.Kui.Siji_DasetuPtn = 2) Then
				If (Wuckm.slip(y) = 0) Then
					set_k_g_cai(Hensu.Kui.Siji_DasetuPtn, y, Wuckm.cai)
				End If
				Wuckm.f_cai(y) = Wuckm.cai(y)
				If (System.Math.Abs(Wuckm.cai(y)) < 0.001) Then
					Wuckm.nvili(y) = funMarume(2 * Wuckm.li(y) * funMarume(Wuckm.nvi(y), 0.001, 0), 0.1, 0)
				Else
					Wuckm.nvi(y) = 0
					Wuckm.nvili(y) = 0
					Wuckm.cai(y) = funMarume(Wuckm.cai(y), 0.001, 0)
					If (Wuckm.slip(y) = 0) Then
						Wuckm.caili(y) = funMarume(Wuckm.li(y) * Wuckm.cai(y) * 0.8, 0.1, 0)
					Else
						Wuckm.caili(y) = funMarume(Wuckm.li(y) * Wuckm.cai(y), 0.1, 0)
					End If
				End If
			ElseIf (Hensu.Kui.Siji_DasetuPtn = 3) Then
				' Pattern 3 halves the sand term when slip is nonzero. Cohesive values are held to
				' 0.5 to 4 when slip is 0 and then give 10*li*cai; otherwise li*cai.
				If (System.Math.Abs(Wuckm.cai(y)) < 0.001) Then
					If (Wuckm.slip(y) = 0) Then
						Wuckm.nvili(y) = funMarume(Wuckm.li(y) * funMarume(Wuckm.nvi(y), 0.001, 0) * 2, 0.1, 0)
					Else
						Wuckm.nvili(y) = funMarume(Wuckm.li(y) * funMarume(Wuckm.nvi(y), 0.001, 0), 0.1, 0)
					End If
				Else
					If (Wuckm.slip(y) = 0) Then
						set_k_g_cai(Hensu.Kui.Siji_DasetuPtn, y, Wuckm.cai)
					End If
					Wuckm.f_cai(y) = Wuckm.cai(y)
					Wuckm.nvi(y) = 0
					Wuckm.nvili(y) = 0
					If (Wuckm.slip(y) = 0) Then
						Wuckm.caili(y) = funMarume(Wuckm.li(y) * Wuckm.cai(y) * 10, 0.1, 0)
					Else
						Wuckm.caili(y) = funMarume(Wuckm.li(y) * Wuckm.cai(y), 0.1, 0)
					End If
				End If
			ElseIf (Hensu.Kui.Siji_DasetuPtn = 4) Then
				' Pattern 4 gives sand 2*li*N. A cohesive layer with cai at or below 2 contributes
				' 0, otherwise 8*li*cai.
				If (System.Math.Abs(Wuckm.cai(y)) < 0.001) Then
					Wuckm.nvili(y) = funMarume(2 * Wuckm.li(y) * funMarume(Wuckm.nvi(y), 0.001, 0), 0.1, 0)
				Else
					If (Wuckm.cai(y) <= 2) Then
						Wuckm.caili(y) = 0
					Else
						Wuckm.caili(y) = funMarume(8 * Wuckm.li(y) * funMarume(Wuckm.cai(y), 0.001, 0), 0.1, 0)
					End If
				End If
			End If
			' Layers with f_sw 0 add nothing to either sum.
			If (Wuckm.f_sw(y) = 0) Then
				Wuckm.nvili(y) = 0
				Wuckm.caili(y) = 0
			End If
			nviSum = nviSum + Wuckm.nvili(y)
			WSumbr = WSumbr + Wuckm.caili(y)
		Next
		' WLtei and zBeru are reused here for the tip coefficient a and the tip N of row R. For a
		' Siji_DasetuPtn other than 2, 3 or 4, Qd1 stays 0 and the range check below returns -1.
		WLtei = Hensu.Kui.Siji_a(R)
		zBeru = Hensu.Kui.Siji_N1(R)
		If (Hensu.Kui.Siji_DasetuPtn = 3) Then
			Wuckm.η = Hensu.Kui.Siji_Hei(R)
			Wuckm.aveN = zBeru
			Qd1 = funMarume(200 * Wuckm.η * Wuckm.aveN, 0.1, 0)
			Wuckm.qd = Qd1
		ElseIf (Hensu.Kui.Siji_DasetuPtn = 2) Then
			' Pattern 2 subcases: 0 gives 60*N*a with a at most 5, 1 gives 150*N and 2 gives
			' 200*N, with N at most 50 in these three. Subcases 3 and 4 use fixed values and 5
			' uses 3*qu. Each cap adds a note to CWMsg.
			If (Hensu.Kui.Siji_NakahoriPtn = 0) Then
				If (WLtei > 5) Then
					WLtei = 5
					Hensu.CWMsg = Hensu.CWMsg & "検討ケース" & (KNo + 1) & "【支持力:支持層への換算根入れ／杭径a>5の値を5としました】" & vbCrLf
				End If
				If (zBeru > 50) Then
					zBeru = 50
					Hensu.CWMsg = Hensu.CWMsg & "検討ケース" & (KNo + 1) & "【支持力:先端N>50のN値を50としました】" & vbCrLf
				End If
				Wuckm.aveN = zBeru
				Wuckm.divA = WLtei
				Qd1 = funMarume(60 * zBeru * WLtei, 0.1, 0)
				Wuckm.qd = Qd1
			ElseIf (Hensu.Kui.Siji_NakahoriPtn = 1) Then
				If (zBeru > 50) Then
					zBeru = 50
					Hensu.CWMsg = Hensu.CWMsg & "検討ケース" & (KNo + 1) & "【支持力:先端N>50のN値を50としました】" & vbCrLf
				End If
				Wuckm.aveN = zBeru
				Qd1 = funMarume(150 * zBeru, 0.1, 0)
				Wuckm.qd = Qd1
			ElseIf (Hensu.Kui.Siji_NakahoriPtn = 2) Then
				If (zBeru > 50) Then
					zBeru = 50
					Hensu.CWMsg = Hensu.CWMsg & "検討ケース" & (KNo + 1) & "【支持力:先端N>50のN値を50としました】" & vbCrLf
				End If
				Wuckm.aveN = zBeru
				Qd1 = funMarume(200 * zBeru, 0.1, 0)
				Wuckm.qd = Qd1
			ElseIf (Hensu.Kui.Siji_NakahoriPtn = 3) Then
				Qd1 = 3000
				Wuckm.qd = Qd1
			ElseIf (Hensu.Kui.Siji_NakahoriPtn = 4) Then
				Qd1 = 5000
				Wuckm.qd = Qd1
			ElseIf (Hensu.Kui.Siji_NakahoriPtn = 5) Then
				Wuckm.qu = Hensu.Kui.Siji_qu(R)
				Qd1 = funMarume(Wuckm.qu * 3, 0.1, 0)
				Wuckm.qd = Qd1
			End If
		ElseIf (Hensu.Kui.Siji_DasetuPtn = 4) Then
			If (zBeru > 40) Then
				zBeru = 40
				Hensu.CWMsg = Hensu.CWMsg & "検討ケース" & (KNo + 1) & "【支持力:先端N>40のN値を40としました】" & vbCrLf
			End If
			Wuckm.aveN = zBeru
			Qd1 = funMarume(60 * zBeru, 0.1, 0)
			Wuckm.qd = Qd1
		End If
		Wuckm.ru(2) = nviSum
		Wuckm.ru(3) = WSumbr
		' Under Kento方法 1, F is BubunKui row 6 (sw1 0) or row 5 and multiplies the resistance;
		' otherwise F is Ansiji(sw1, Jyo) and divides it.
		If Hensu.Jo.Kento方法 = 1 Then
			If Wuckm.sw1 = 0 Then
				Wuckm.F = Hensu.BubunKui(6, Jyo)
			Else
				Wuckm.F = Hensu.BubunKui(5, Jyo)
			End If
		Else
			Wuckm.F = Hensu.Kui.Ansiji(Wuckm.sw1, Jyo)
		End If
		' ru(5) is the tip part Qd1*ru(1) and ru(6) is the summed skin friction times U(1). With
		' sw1 0 both are used, otherwise only the skin part. Example with division: ru(0) 3000 and
		' ru(1) 0.1 give 300; skin 50 with U(1) 0.5 gives 25; F 3 gives ru(8) = 108.333.
		If Hensu.Jo.Kento方法 = 1 Then
			Wuckm.ru(0) = Qd1
			If (System.Math.Abs(Qd1) < 0.0001 Or System.Math.Abs(Qd1) > 10000000000.0) Then
				MsgBox("杭の極限支持力 Ru[" & Qd1 & "]が不正です！", MsgBoxStyle.Critical, "計算時エラー")
				set_nkbr_rak = -1
				Exit Function
			End If
			Wuckm.ru(5) = funMarume(Wuckm.ru(0) * Wuckm.ru(1), 0.001, 0)
			Wuckm.ru(6) = funMarume((Wuckm.ru(2) + Wuckm.ru(3)) * Wuckm.U(1), 0.001, 0)
			If Wuckm.sw1 = 0 Then
				Wuckm.ru(7) = Wuckm.ru(5) + Wuckm.ru(6)
				Wuckm.ru(8) = (Wuckm.ru(5) + Wuckm.ru(6)) * Wuckm.F
			Else
				Wuckm.ru(7) = Wuckm.ru(6)
				Wuckm.ru(8) = Wuckm.ru(6) * Wuckm.F
			End If
			' ru(11) starts from ru(8). It subtracts the pile weight KuiWSumW for pattern 3 with
			' sw1 0, and adds it whenever sw1 is 1.
			Wuckm.ru(11) = Wuckm.ru(8)
			If Hensu.Kui.Siji_DasetuPtn = 3 Then
				If Wuckm.sw1 = 0 Then
					Wuckm.ru(11) += (-Wuckm.KuiWSumW)
				End If
			End If
			If Wuckm.sw1 = 1 Then
				Wuckm.ru(11) += Wuckm.KuiWSumW
			End If
			If (System.Math.Abs(Wuckm.ru(5)) > 10000000000.0) Then
				MsgBox("杭の極限支持力 Ru[" & Wuckm.ru(5) & "]が不正です！", MsgBoxStyle.Critical, "計算時エラー")
				set_nkbr_rak = -1
				Exit Function
			End If
		Else
			Wuckm.ru(0) = Qd1
			If (System.Math.Abs(Qd1) < 0.0001 Or System.Math.Abs(Qd1) > 10000000000.0) Then
				MsgBox("杭の極限支持力 Ru[" & Qd1 & "]が不正です！", MsgBoxStyle.Critical, "計算時エラー")
				set_nkbr_rak = -1
				Exit Function
			End If
			Wuckm.ru(5) = funMarume(Wuckm.ru(0) * Wuckm.ru(1), 0.001, 0)
			Wuckm.ru(6) = funMarume((Wuckm.ru(2) + Wuckm.ru(3)) * Wuckm.U(1), 0.001, 0)
			If Wuckm.sw1 = 0 Then
				Wuckm.ru(7) = Wuckm.ru(5) + Wuckm.ru(6)
				Wuckm.ru(8) = (Wuckm.ru(5) + Wuckm.ru(6)) / Wuckm.F
			Else
				Wuckm.ru(7) = Wuckm.ru(6)
				Wuckm.ru(8) = Wuckm.ru(6) / Wuckm.F
			End If
			Wuckm.ru(11) = Wuckm.ru(8)
			If Hensu.Kui.Siji_DasetuPtn = 3 Then
				If Wuckm.sw1 = 0 Then
					Wuckm.ru(11) += (-Wuckm.KuiWSumW)
				End If
			End If
			If Wuckm.sw1 = 1 Then
				Wuckm.ru(11) += Wuckm.KuiWSumW
			End If
			If (System.Math.Abs(Wuckm.ru(5)) > 10000000000.0) Then
				MsgBox("杭の極限支持力 Ru[" & Wuckm.ru(5) & "]が不正です！", MsgBoxStyle.Critical, "計算時エラー")
				set_nkbr_rak = -1
				Exit Function
			End If
		End If
		' Nd2 equals vi unless Kento方法 is 1, Jyo is 1 and KuiChk reports mixed pile patterns. In
		' that case vi is divided by BubunKui row 7, 8 or 9, chosen by the tip pile pattern of row
		' R.
		Wuckm.Nd1 = vi
		Wuckm.Nd2 = vi
		Wuckm.gsec = 1
		If Hensu.Jo.Kento方法 = 1 And Jyo = 1 And KuiChk() = 1 Then
			If GetKouzai頭部or先端(R, 1) = 0 Then
				Wuckm.gsec = Hensu.BubunKui(7, Jyo)
			ElseIf GetKouzai頭部or先端(R, 1) = 1 Then
				Wuckm.gsec = Hensu.BubunKui(8, Jyo)
			Else
				Wuckm.gsec = Hensu.BubunKui(9, Jyo)
			End If
			Wuckm.Nd2 = funMarume(Wuckm.Nd1 / Wuckm.gsec, 0.001, 0)
		End If
		If Wuckm.sw1 = 0 Then
			' Under pattern 3 the load excludes pile weight, because ru(11) already
			' had it subtracted above.
			If Hensu.Kui.Siji_DasetuPtn = 3 Then
				Wuckm.N_W = Wuckm.Nd2
			Else
				Wuckm.N_W = Wuckm.Nd2 + Wuckm.KuiWSumW
			End If
		Else
			Wuckm.N_W = Wuckm.Nd2
		End If
		' Hnt is 1 when the adjusted resistance is at least the load in absolute value.
		Wuckm.Hnt = 0
		If System.Math.Abs(Wuckm.ru(11)) >= System.Math.Abs(Wuckm.N_W) Then
			Wuckm.Hnt = 1
		End If
		set_nkbr_rak = 0
	End Function
	''' <summary>
	''' Sets the allowable-stress constants for KuiPtn 0, 1 or any other value, then checks combined
	''' axial and bending stress. With ptsw 2 only the constants are set. A nonnegative axial load
	''' passes when sigjik/sigca + sigmag/sigba is at most 1. A negative one passes when |sigjik -
	''' sigmag| is at most sigba. Hnt records the outcome.
	''' </summary>
	Public Sub set_strs(ByVal jyo_ji As Integer, ByVal R As Integer, ByRef a As Kyo構造体.応力Para, ByVal ptsw As Integer, ByVal KuiPtn As Integer)
		If (KuiPtn = 0) Then
			a.b(0) = 18
			a.b(1) = 140
			a.b(2) = 18
			a.b(3) = 92
			a.b(4) = 140
			a.b(5) = 18
			a.b(6) = 92
			a.b(8) = 6700
			a.c = 0.82
			a.d = 1200000
		ElseIf (KuiPtn = 1) Then
			a.b(0) = 16
			a.b(1) = 185
			a.b(2) = 16
			a.b(3) = 79
			a.b(4) = 185
			a.b(5) = 16
			a.b(6) = 79
			a.b(8) = 5000
			a.c = 1.2
			a.d = 1200000
		Else
			a.b(0) = 18
			a.b(1) = 255
			a.b(2) = 18
			a.b(3) = 67
			a.b(4) = 255
			a.b(5) = 18
			a.b(6) = 67
			a.b(8) = 3500
			a.c = 2.1
			a.d = 1200000
		End If
		If (ptsw = 2) Then
			Return
		End If
		' sigca depends on the slenderness lbr: constant up to b(0), linear down to b(3), then
		' d/(b(8) + lbr^2). Example for KuiPtn 0 and lbr 50: (140 - 0.82*(50 - 18))*1000 = 113760.
		a.sigba = a.b(1) * 1000
		If (a.lbr <= a.b(0)) Then
			a.sigca = a.b(1) * 1000
			a.lbrPtn = 0
		ElseIf (a.lbr <= a.b(3)) Then
			a.sigca = (a.b(4) - a.c * (a.lbr - a.b(2))) * 1000
			a.lbrPtn = 1
		Else
			a.sigca = a.d / (a.b(8) + (a.lbr ^ 2)) * 1000
			a.lbrPtn = 2
		End If
		' A nonzero jyo_ji raises both allowables by half. ptsw 1 then scales them by
		' TugiteTeigen(R) as a percentage.
		If (jyo_ji <> 0) Then
			a.sigba = a.sigba * 1.5
			a.sigca = a.sigca * 1.5
		End If
		If (ptsw = 1) Then
			a.sigba = (a.sigba * Hensu.Kui.TugiteTeigen(R)) / 100
			a.sigca = (a.sigca * Hensu.Kui.TugiteTeigen(R)) / 100
		End If
		' Axial stress is load over area and bending stress is moment over section modulus, both
		' passed through funMarume at 1 before the checks. f_jik is passed through funMarume only
		' when it passes.
		a.sigjik = a.jik1 / a.a
		a.sigmag = a.MmaxAL1 / a.zzz
		a.sigjik = funMarume(a.sigjik, 1, 0)
		a.sigmag = funMarume(a.sigmag, 1, 0)
		a.sigt = System.Math.Abs(a.sigjik - a.sigmag)
		a.sigc = a.sigjik + a.sigmag
		a.Hnt = 0
		If a.jik1 > -0.00000001 Then
			a.f_jik = a.sigjik / a.sigca + a.sigmag / a.sigba
			If a.f_jik <= 1 Then
				a.f_jik = funMarume(a.f_jik, 0.001, 0)
				a.Hnt = 1
			End If
		ElseIf a.sigt <= a.sigba Then
			a.sigt = funMarume(a.sigt, 0.001, 0)
			a.Hnt = 1
		End If
	End Sub
	''' <summary>
	''' Works like set_strs but with its own constant sets and partial factors. Allowables are
	''' scaled by BubunKui(2, Jyo) rather than 1.5. Loads may be divided by gsec. Both the
	''' interaction value and the tension ratio are multiplied by BubunKui(4, Jyo) and compared with
	''' 1. gk(0) and gk(1) are set even when ptsw is 2.
	''' </summary>
	Public Sub set_strs_hs(ByVal Jyo As Integer, ByVal R As Integer, ByRef a As Kyo構造体.応力Para, ByVal ptsw As Integer, ByVal KuiPtn As Integer)
		Dim k_kaOld As Double
		Dim k_gsOld As Double
		If (KuiPtn = 0) Then
			a.b(0) = 18
			a.b(1) = 235
			a.b(2) = 18
			a.b(3) = 92
			a.b(4) = 235
			a.b(5) = 18
			a.b(6) = 92
			a.b(8) = 6700
			a.c = 1.38
			a.d = 2010000
		ElseIf (KuiPtn = 1) Then
			a.b(0) = 16
			a.b(1) = 315
			a.b(2) = 16
			a.b(3) = 79
			a.b(4) = 315
			a.b(5) = 16
			a.b(6) = 79
			a.b(8) = 5000
			a.c = 2.04
			a.d = 2040000
		Else
			a.b(0) = 13
			a.b(1) = 450
			a.b(2) = 13
			a.b(3) = 67
			a.b(4) = 450
			a.b(5) = 13
			a.b(6) = 67
			a.b(8) = 3500
			a.c = 3.65
			a.d = 2030000
		End If
		k_kaOld = Hensu.BubunKui(4, Jyo)
		k_gsOld = Hensu.BubunKui(2, Jyo)
		a.gk(0) = k_gsOld
		a.gk(1) = k_kaOld
		If (ptsw = 2) Then
			Return
		End If
		a.sigba = a.b(1) * 1000
		If (a.lbr <= a.b(0)) Then
			a.sigca = a.b(1) * 1000
			a.lbrPtn = 0
		ElseIf (a.lbr <= a.b(3)) Then
			a.sigca = (a.b(4) - a.c * (a.lbr - a.b(2))) * 1000
			a.lbrPtn = 1
		Else
			a.sigca = a.d / (a.b(8) + (a.lbr ^ 2)) * 1000
			a.lbrPtn = 2
		End If
		a.sigba = k_gsOld * a.sigba
		a.sigca = k_gsOld * a.sigca
		If (ptsw = 1) Then
			a.sigba = (a.sigba * Hensu.Kui.TugiteTeigen(R)) / 100
			a.sigca = (a.sigca * Hensu.Kui.TugiteTeigen(R)) / 100
		End If
		' gsec follows the same rule as in the bearing functions, but the pile pattern is picked
		' with the caller's ptsw, so ptsw 0 uses the head pattern.
		a.gsec = 1
		If Hensu.Jo.Kento方法 = 1 And Jyo = 1 And KuiChk() = 1 Then
			If GetKouzai頭部or先端(R, ptsw) = 0 Then
				a.gsec = Hensu.BubunKui(7, Jyo)
			ElseIf GetKouzai頭部or先端(R, ptsw) = 1 Then
				a.gsec = Hensu.BubunKui(8, Jyo)
			Else
				a.gsec = Hensu.BubunKui(9, Jyo)
			End If
			a.jik2 = funMarume(a.jik1 / a.gsec, 0.001, 0)
			a.MmaxAL2 = funMarume(a.MmaxAL1 / a.gsec, 0.001, 0)
		Else
			a.jik2 = a.jik1
			a.MmaxAL2 = a.MmaxAL1
		End If
		a.sigjik = funMarume(a.jik2 / a.a, 1, 0)
		a.sigmag = funMarume(a.MmaxAL2 / a.zzz, 1, 0)
		' Here sigt is a ratio to sigba rather than a stress, so the tension branch passes at 1
		' instead of at sigba.
		a.sigt = (k_kaOld * System.Math.Abs(a.sigjik - a.sigmag)) / a.sigba
		a.sigc = a.sigjik + a.sigmag
		a.Hnt = 0
		If a.jik2 > -0.00000001 Then
			a.f_jik = k_kaOld * (a.sigjik / a.sigca + a.sigmag / a.sigba)
			If a.f_jik <= 1 Then
				a.f_jik = funMarume(a.f_jik, 0.001, 0)
				a.Hnt = 1
			End If
		ElseIf a.sigt <= 1 Then
			a.sigt = funMarume(a.sigt, 0.001, 0)
			a.Hnt = 1
		End If
	End Sub
	''' <summary>
	''' Builds the layer arrays of Wuckm for row R down to the pile length. Each layer gets an
	''' inclined thickness li, a flag f_sw, and either a sand N in nvi or a cohesive value in cai.
	''' Cohesion is averaged between the layer's top and bottom depths. The layer that crosses the
	''' pile length is trimmed and ends the loop. The tip cohesion Cp comes from the last layer
	''' used. Dositu_Cal(R, Jyo).ns must be at least 1, because the index of the last layer is read
	''' after the loop.
	''' </summary>
	Public Function set_Nca(ByVal KNo As Integer, ByVal R As Integer, ByRef Wuckm As Kyo構造体.ru_uckm) As Integer
		Dim WLb As Double
		Dim zA As Double
		Dim zerbuf1 As Double
		Dim jj_5, jj, WsoN, Kij As Integer
		Dim c0, calp, zTei As Double
		Dim Jyo As Integer
		Jyo = Hensu.Kento(KNo).Jou
		WsoN = Hensu.Dositu_Cal(R, Jyo).ns
		Kij = 0
		WLb = Hensu.KuiDanmenFAf(R, Jyo).sh
		' Depths are measured from sh along the pile. zA = cos of the inclination turns them into
		' vertical depths, and zTei is the offset from KP(0).PA(0).Y passed to set_c.
		zA = System.Math.Cos(Radians(Hensu.Kui.Keisyakaku(R)))
		zTei = Hensu.Dositu_Cal(R, Jyo).Co基準高 - Hensu.KP(0).PA(0).Y
		For jj = 0 To Hensu.Dositu_Cal(R, Jyo).ns - 1
			Wuckm.li(Kij) = Hensu.Dositu_Cal(R, Jyo).Cal層厚傾斜(jj)
			Wuckm.f_sw(Kij) = Hensu.Dositu_Cal(R, Jyo).fsw(jj)
			zerbuf1 = WLb
			WLb = WLb + Wuckm.li(Kij)
			c0 = Hensu.Dositu_Cal(R, Jyo).C0(jj)
			calp = Hensu.Dositu_Cal(R, Jyo).Ckoubai(jj)
			' A layer counts as cohesive when c0 or its gradient is nonzero; otherwise it is
			' treated as sand with N capped at 50.
			If System.Math.Abs(c0) > 0.0001 Or System.Math.Abs(calp) > 0.0001 Then
				If Hensu.Kui.Siji_DasetuPtn = 3 Then
					' Pattern 3 turns the mean cohesion into N through set_ctoN unless the layer's
					' own N is at least 0.01. Pattern 4 sets N at or below 2 to 0 and caps 8N at
					' 100 by storing 12.5.
					If Hensu.Dositu_Cal(R, Jyo).nn(jj) < 0.01 Then
						Wuckm.cai(Kij) = set_ctoN((set_c(c0, calp, zerbuf1 * zA, zTei) + set_c(c0, calp, WLb * zA, zTei)) / 2)
					Else
						Wuckm.cai(Kij) = Hensu.Dositu_Cal(R, Jyo).nn(jj)
					End If
				ElseIf Hensu.Kui.Siji_DasetuPtn = 0 Or Hensu.Kui.Siji_DasetuPtn = 1 Or Hensu.Kui.Siji_DasetuPtn = 2 Then
					Wuckm.nvi(Kij) = 0
					Wuckm.cai(Kij) = (set_c(c0, calp, zerbuf1 * zA, zTei) + set_c(c0, calp, WLb * zA, zTei)) / 2
				ElseIf Hensu.Kui.Siji_DasetuPtn = 4 Then
					Wuckm.nvi(Kij) = 0
					If Hensu.Dositu_Cal(R, Jyo).nn(jj) <= 2 Then
						Wuckm.cai(Kij) = 0
						Hensu.CWMsg = Hensu.CWMsg & "検討ケース" & (KNo + 1) & "【支持力:粘性土層でN≦2のN値を0としました】" & vbCrLf
					ElseIf (8 * Hensu.Dositu_Cal(R, Jyo).nn(jj) > 100) Then
						Wuckm.cai(Kij) = 12.5
						Hensu.CWMsg = Hensu.CWMsg & "検討ケース" & (KNo + 1) & "【支持力:粘性土層で8N>100のN値を8N=100としました】" & vbCrLf
					Else
						Wuckm.cai(Kij) = Hensu.Dositu_Cal(R, Jyo).nn(jj)
					End If
				End If
			Else
				If (Hensu.Dositu_Cal(R, Jyo).nn(jj) > 50) Then
					Wuckm.nvi(Kij) = 50
					Hensu.CWMsg = Hensu.CWMsg & "検討ケース" & (KNo + 1) & "【支持力:砂層でN>50のN値をN=50としました】" & vbCrLf
				Else
					Wuckm.nvi(Kij) = Hensu.Dositu_Cal(R, Jyo).nn(jj)
				End If
				Wuckm.cai(Kij) = 0
			End If
			' Trimming example: sh 1, layers 3 and 4, pile length 6. After the first layer WLb is
			' 4; the second would reach 8, so its li becomes 6 - 4 = 2 and its cohesion is
			' re-averaged with the bottom at the pile length.
			If (WLb > Hensu.Kui.KuiChou(R) + 0.0001) Then
				Wuckm.li(Kij) = Hensu.Kui.KuiChou(R) - zerbuf1
				If (Hensu.Kui.Siji_DasetuPtn = 3) Then
					If (Hensu.Dositu_Cal(R, Jyo).nn(jj) <= 0.01) Then
						Wuckm.cai(Kij) = set_ctoN((set_c(c0, calp, zerbuf1 * zA, zTei) + set_c(c0, calp, Hensu.Kui.KuiChou(R) * zA, zTei)) / 2)
					End If
				ElseIf Hensu.Kui.Siji_DasetuPtn = 0 Or Hensu.Kui.Siji_DasetuPtn = 1 Or Hensu.Kui.Siji_DasetuPtn = 2 Then
					Wuckm.cai(Kij) = (set_c(c0, calp, zerbuf1 * zA, zTei) + set_c(c0, calp, Hensu.Kui.KuiChou(R) * zA, zTei)) / 2
				End If
				Kij += 1
				Exit For
			End If
			Kij += 1
		Next
		Wuckm.n = Kij
		jj_5 = Kij - 1
		' Tip cohesion uses the soil layer at the pile tip (the last layer used above), evaluated at the pile length.
		c0 = Hensu.Dositu_Cal(R, Jyo).C0(jj_5)
		calp = Hensu.Dositu_Cal(R, Jyo).Ckoubai(jj_5)
		Wuckm.Cp = 0
		If System.Math.Abs(c0) > 0.0001 Or System.Math.Abs(calp) > 0.0001 Then
			Wuckm.Cp = set_c(c0, calp, Hensu.Kui.KuiChou(R) * zA, zTei)
		End If
		set_Nca = 0
	End Function
	''' <summary>
	''' Cohesion grows linearly with depth: c0 plus gradient calp times (h + NENZERO).
	''' </summary>
	Public Function set_c(ByVal c0 As Double, ByVal calp As Double, ByVal h As Double, ByVal NENZERO As Double) As Double
		set_c = c0 + calp * (h + NENZERO)
	End Function
	''' <summary>
	''' Returns XofKh6 * 0.001 * 2 * cc.
	''' </summary>
	Public Function set_ctoN(ByVal cc As Double) As Double
		set_ctoN = Hensu.Kui.XofKh6 * 0.001 * (2 * cc)
	End Function
	''' <summary>
	''' Bearing capacity from the layers set_Nca built. Skin friction comes from sand N or capped
	''' cohesion. The tip uses the mean of N1 and N2 times 300 when Cp is 0, and Cp times 6 or 8
	''' when Cp is positive. It then applies F, adds the pile weight to the load when sw1 is 0, and
	''' sets Hnt when |ru(11)| &gt;= |N_W|.
	''' </summary>
	Public Sub set_uckm_rak(ByVal Ksw As Integer, ByVal KNo As Integer, ByVal Jyo As Integer, ByVal R As Integer, ByVal vi As Double, ByRef Wuckm As Kyo構造体.ru_uckm)
		Dim nviSum, WSumbr As Double
		Dim wula As Double
		Dim jj As Integer
		Call PrnKui.Cal支持力用杭重量W(Ksw, KNo, Jyo, R, vi, Wuckm)
		nviSum = 0
		WSumbr = 0
		Wuckm.sw2 = 0
		' sw2 = 1 marks a cohesive tip (Cp above 0.0001) and switches the tip formula below.
		If Wuckm.Cp > 0.0001 Then
			Wuckm.sw2 = 1
			Wuckm.Cp = funMarume(Wuckm.Cp, 0.001, 0)
		End If
		For jj = 0 To Wuckm.n - 1
			Wuckm.li(jj) = funMarume(Wuckm.li(jj), 0.001, 0)
			' f_cai keeps the uncapped value; set_k_g_cai then caps cai in place when slip is 0.
			Wuckm.f_cai(jj) = Wuckm.cai(jj)
			If Wuckm.f_sw(jj) = 1 Then
				If (System.Math.Abs(Wuckm.cai(jj)) < 0.001) Then
					If (Wuckm.slip(jj) = 0) Then
						Wuckm.nvili(jj) = funMarume(2 * Wuckm.li(jj) * Wuckm.nvi(jj), 0.1, 0)
					Else
						Wuckm.nvili(jj) = funMarume(Wuckm.li(jj) * Wuckm.nvi(jj), 0.1, 0)
					End If
					Wuckm.caili(jj) = 0
				Else
					If (Wuckm.slip(jj) = 0) Then
						set_k_g_cai(Hensu.Kui.Siji_DasetuPtn, jj, Wuckm.cai)
					End If
					Wuckm.nvi(jj) = 0
					Wuckm.nvili(jj) = 0
					Wuckm.caili(jj) = funMarume(Wuckm.li(jj) * Wuckm.cai(jj), 0.1, 0)
				End If
			Else
				Wuckm.caili(jj) = 0
				Wuckm.nvili(jj) = 0
			End If
			nviSum = nviSum + Wuckm.nvili(jj)
			WSumbr = WSumbr + Wuckm.caili(jj)
		Next
		Wuckm.ru(2) = nviSum
		Wuckm.ru(3) = WSumbr
		' ru(4) starts as U(1) under Kento方法 1 or ru(1) otherwise. In the second branch it is
		' multiplied by Ualph.
		If Hensu.Jo.Kento方法 = 1 Then
			Wuckm.ru(4) = Wuckm.U(1)
		Else
			Wuckm.ru(4) = Wuckm.ru(1)
		End If
		If Hensu.Jo.Kento方法 = 1 Then
			If Wuckm.sw1 = 0 Then
				wula = Hensu.BubunKui(6, Jyo)
			Else
				wula = Hensu.BubunKui(5, Jyo)
			End If
			Wuckm.F = wula
		Else
			Wuckm.F = Hensu.Kui.Ansiji(Wuckm.sw1, Jyo)
		End If
		' ru(7) holds F only briefly; both branches below overwrite it.
		Wuckm.ru(7) = Wuckm.F
		Wuckm.Ualph = Hensu.Kui.Siji_Hei(R)
		If Hensu.Jo.Kento方法 = 1 Then
			If Wuckm.sw2 = 0 Then
				If Hensu.Kui.Siji_N1N2Ptn = 1 Then
					' When set_N1_N2 returns 1 (zero N at the last layer), N1 and N2 fall back to
					' the inputs for row R.
					If set_N1_N2(Wuckm.li, Wuckm.nvi, Wuckm.n, Wuckm.BB(1), Wuckm.sntn_N, Wuckm.hikn_N) = 1 Then
						Wuckm.hikn_N = Hensu.Kui.Siji_N2(R)
						Wuckm.sntn_N = Hensu.Kui.Siji_N1(R)
					End If
				Else
					Wuckm.hikn_N = Hensu.Kui.Siji_N2(R)
					Wuckm.sntn_N = Hensu.Kui.Siji_N1(R)
				End If
				Wuckm.sntn_sj_kei = 300
				' Example: N1 30 and N2 20 give a mean of 25, so ru(0) = 300*25 = 7500 before
				' Ualph. Under Kento方法 1 Ualph multiplies ru(0); otherwise it scales the area
				' ru(4).
				Wuckm.sjsn_N = funMarume((Wuckm.sntn_N + Wuckm.hikn_N) / 2, 0.01, 0)
				Wuckm.ru(0) = funMarume(Wuckm.sntn_sj_kei * Wuckm.sjsn_N * Wuckm.Ualph, 0.001, 0)
			Else
				Wuckm.hikn_N = 0
				Wuckm.sntn_N = 0
				Wuckm.sntn_sj_kei = 6
				Wuckm.ru(0) = funMarume(Wuckm.sntn_sj_kei * Wuckm.Cp * Wuckm.Ualph, 0.001, 0)
			End If
			Wuckm.ru(5) = funMarume(Wuckm.ru(0) * Wuckm.ru(1), 0.001, 0)
			Wuckm.ru(6) = funMarume((Wuckm.ru(2) + Wuckm.ru(3)) * Wuckm.U(1), 0.001, 0)
			If Wuckm.sw1 = 0 Then
				Wuckm.ru(7) = Wuckm.ru(5) + Wuckm.ru(6)
				Wuckm.ru(8) = (Wuckm.ru(5) + Wuckm.ru(6)) * Wuckm.F
			Else
				Wuckm.ru(7) = Wuckm.ru(6)
				Wuckm.ru(8) = Wuckm.ru(6) * Wuckm.F
			End If
			Wuckm.ru(11) = Wuckm.ru(8)
			If Wuckm.sw1 <> 0 Then
				Wuckm.ru(11) = Wuckm.ru(11) + Wuckm.KuiWSumW
			End If
		Else
			If Wuckm.sw2 = 0 Then
				If Hensu.Kui.Siji_N1N2Ptn = 1 Then
					If set_N1_N2(Wuckm.li, Wuckm.nvi, Wuckm.n, Wuckm.BB(1), Wuckm.sntn_N, Wuckm.hikn_N) = 1 Then
						Wuckm.hikn_N = Hensu.Kui.Siji_N2(R)
						Wuckm.sntn_N = Hensu.Kui.Siji_N1(R)
					End If
				Else
					Wuckm.hikn_N = Hensu.Kui.Siji_N2(R)
					Wuckm.sntn_N = Hensu.Kui.Siji_N1(R)
				End If
				Wuckm.sntn_sj_kei = 300
				Wuckm.sjsn_N = funMarume((Wuckm.sntn_N + Wuckm.hikn_N) / 2, 0.01, 0)
				Wuckm.ru(0) = funMarume(Wuckm.sntn_sj_kei * Wuckm.sjsn_N, 0.001, 0)
			Else
				Wuckm.hikn_N = 0
				Wuckm.sntn_N = 0
				Wuckm.sntn_sj_kei = 8
				Wuckm.ru(0) = funMarume(8 * Wuckm.Cp, 0.001, 0)
			End If
			Wuckm.ru(4) = Wuckm.ru(4) * Wuckm.Ualph
			Wuckm.ru(5) = funMarume(Wuckm.ru(0) * Wuckm.ru(4), 0.001, 0)
			Wuckm.ru(6) = funMarume((Wuckm.ru(2) + Wuckm.ru(3)) * Wuckm.U(1), 0.001, 0)
			If Wuckm.sw1 = 0 Then
				Wuckm.ru(7) = Wuckm.ru(5) + Wuckm.ru(6)
				Wuckm.ru(8) = (Wuckm.ru(5) + Wuckm.ru(6)) / Wuckm.F
			Else
				Wuckm.ru(7) = Wuckm.ru(6)
				Wuckm.ru(8) = Wuckm.ru(6) / Wuckm.F
			End If
			Wuckm.ru(11) = Wuckm.ru(8)
			If Wuckm.sw1 <> 0 Then
				Wuckm.ru(11) = Wuckm.ru(11) + Wuckm.KuiWSumW
			End If
		End If
		Wuckm.Nd1 = vi
		Wuckm.Nd2 = vi
		Wuckm.gsec = 1
		If Hensu.Jo.Kento方法 = 1 And Jyo = 1 And KuiChk() = 1 Then
			If GetKouzai頭部or先端(R, 1) = 0 Then
				Wuckm.gsec = Hensu.BubunKui(7, Jyo)
			ElseIf GetKouzai頭部or先端(R, 1) = 1 Then
				Wuckm.gsec = Hensu.BubunKui(8, Jyo)
			Else
				Wuckm.gsec = Hensu.BubunKui(9, Jyo)
			End If
			Wuckm.Nd2 = funMarume(Wuckm.Nd1 / Wuckm.gsec, 0.001, 0)
		End If
		If Wuckm.sw1 = 0 Then
			Wuckm.N_W = Wuckm.Nd2 + Wuckm.KuiWSumW
		Else
			Wuckm.N_W = Wuckm.Nd2
		End If
		Wuckm.Hnt = 0
		If System.Math.Abs(Wuckm.ru(11)) >= System.Math.Abs(Wuckm.N_W) Then
			Wuckm.Hnt = 1
		End If
	End Sub
	''' <summary>
	''' Returns N1 as the N of the last layer. N2 is the thickness-weighted mean N over 4d measured
	''' upward from the last layer, with the top layer used only partly. Example: d 0.5 gives 2.0;
	''' bottom layer li 1.5 with N 40 gives se 60; the next layer with li 1 and N 20 contributes
	''' only 0.5, so se = 70 and N2 = 35. The sum is always divided by the full 4d. Returns 1
	''' without setting N1 or N2 when the last N is 0.
	''' </summary>
	Function set_N1_N2(ByVal li() As Double, ByVal nvi() As Double, ByVal n As Integer, ByVal d As Double, ByRef N1 As Double, ByRef N2 As Double) As Integer
		Dim WL As Double
		Dim se, So As Double
		Dim KuiCK As Double
		Dim j As Integer

		If nvi(n - 1) = 0 Then
			set_N1_N2 = 1
			Exit Function
		End If
		N1 = nvi(n - 1)
		KuiCK = 4 * d
		So = 0
		se = 0
		For j = n - 1 To 0 Step -1
			WL = li(j)
			If (So + WL) > KuiCK Then
				WL = KuiCK - So
				So = So + WL
				se = se + WL * nvi(j)
				Exit For
			Else
				So = So + WL
				se = se + WL * nvi(j)
			End If
		Next
		N2 = funMarume((se / KuiCK), 0.1, 0)
		set_N1_N2 = 0
	End Function
	''' <summary>
	''' Returns 1 when any row has a KuiPtn2 other than 3 that differs from its KuiPtn1, or when
	''' KuiPtn1 changes between adjacent rows; otherwise 0. The result gates the gsec division.
	''' </summary>
	Public Function KuiChk() As Integer
		Dim ii As Integer
		KuiChk = 0
		For ii = 0 To Hensu.Kui.RetuN - 1
			If Hensu.Kui.KuiPtn2(ii) <> 3 AndAlso Hensu.Kui.KuiPtn1(ii) <> Hensu.Kui.KuiPtn2(ii) Then
				KuiChk = 1
				Exit For
			End If
			If ii > 0 Then
				If Hensu.Kui.KuiPtn1(ii - 1) <> Hensu.Kui.KuiPtn1(ii) Then
					KuiChk = 1
					Exit For
				End If
			End If
		Next
	End Function
	Function GetKouzai付根(ByVal WRetu As Integer) As Integer
		GetKouzai付根 = Hensu.Kui.KuiPtn1(WRetu)
	End Function
	''' <summary>
	''' US 0 returns the head pattern KuiPtn1. Any other US returns KuiPtn2, except that a KuiPtn2
	''' of 3 falls back to KuiPtn1.
	''' </summary>
	Function GetKouzai頭部or先端(ByVal R As Integer, ByVal US As Integer) As Integer
		If US = 0 Then
			GetKouzai頭部or先端 = Hensu.Kui.KuiPtn1(R)
		Else
			If Hensu.Kui.KuiPtn2(R) = 3 Then
				GetKouzai頭部or先端 = Hensu.Kui.KuiPtn1(R)
			Else
				GetKouzai頭部or先端 = Hensu.Kui.KuiPtn2(R)
			End If
		End If
	End Function
	''' <summary>
	''' Caps cai(i) in place; the array is a reference type, so the caller sees the change even
	''' though it is passed ByVal. Patterns 0 and 1 cap at 100 and pattern 3 holds the value to 0.5
	''' to 4. A is set to 1 just before the test, so pattern 2 caps at 125.
	''' </summary>
	Sub set_k_g_cai(ByVal uckmh_sw As Integer, ByVal i As Integer, ByVal cai() As Double)
		Dim A As Integer
		Dim zerbuf As Double
		zerbuf = 0
		A = Hensu.Kui.Siji_SyumenPtn
		A = 1
		If uckmh_sw = 0 Or uckmh_sw = 1 Then
			If (cai(i) > 100) Then
				cai(i) = 100
			End If
		ElseIf uckmh_sw = 2 Then
			If A = 0 Then
				If (cai(i) > 200) Then
					cai(i) = 200
				End If
			Else
				If (cai(i) > 125) Then
					cai(i) = 125
				End If
			End If
		ElseIf uckmh_sw = 3 Then
			If cai(i) < 0.5 Then
				cai(i) = 0.5
			End If
			If cai(i) > 4 Then
				cai(i) = 4
			End If
		End If
	End Sub
End Module
