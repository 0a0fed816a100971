' Builds a biaxial bending resistance envelope for a rectangular reinforced concrete section and
' plots it against the design moments. The click handler reads the section size, materials,
' perimeter bar layout and design forces from the form. It splits the concrete into a grid of
' small cells and places bars around the perimeter. For each neutral-line angle from 0 to 90
' degrees it adjusts the relative neutral-axis depth until the resisting axial force matches Nsd,
' then records Mxrd and Myrd. The chart mirrors these points into all four quadrants and marks the
' design point.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math

Public Class DDS

    Private Sub Btn_calc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_calc.Click

        'CONSTANTES================================================================================

        ' Geometria da seção
        Dim bx_seção As Double = System.Convert.ToDouble(Txt_base.Text)
        Dim hy_seção As Double = System.Convert.ToDouble(Txt_altura.Text)

        ' The bar diameter is divided by 10 to give centimetres, as the trailing comment marks, so
        ' that As1 comes out in cm².
        Dim db As Double = System.Convert.ToDouble(CBox_bitola.Text) / 10 'cm
        Dim c As Double = System.Convert.ToDouble(CBox_cobrimento.Text)

        ' Dividing by 10 turns the MPa grade into kN/cm², the stress unit used throughout; for
        ' example, 25 MPa gives 2.5 kN/cm².
        Dim fck As Double = System.Convert.ToDouble(CBox_concreto.Text) / 10 'kN/cm²
        Dim fyk As Double = System.Convert.ToDouble(CBox_aco.Text) 'kN/cm²

        ' Coeficientes de minoração do materiais
        Dim ɣs As Double = System.Convert.ToDouble(Txt_gama_s.Text)
        Dim ɣc As Double = System.Convert.ToDouble(Txt_gama_c.Text)

        ' Arranjo da armadura
        Dim nbarx As Double = System.Convert.ToDouble(CBox_nbarver.Text)
        Dim nbary As Double = System.Convert.ToDouble(CBox_nbarhor.Text)
        Dim varang As Double = System.Convert.ToDouble(CBox_varang.Text)

        ' Força normal e momentos solicitantes
        Dim Nsd As Double = System.Convert.ToDouble(Txt_Nsd.Text) 'kN
        Dim Mxd As Double = System.Convert.ToDouble(Txt_Mxd.Text) ' kN.m 
        Dim Myd As Double = System.Convert.ToDouble(Txt_Myd.Text) ' kN.m

        ' The series are cleared and recreated so that a second click does not add points on top
        ' of the previous curve; the later code looks them up by these exact names.
        Me.Chart1.Series.Clear()
        Me.Chart1.Series.Add("Series1")
        Me.Chart1.Series.Add("Series2")
        Me.Chart1.Series.Add("Series3")
        Me.Chart1.Series.Add("Series4")
        Me.Chart1.Series.Add("Series5")
        Me.Chart1.Series.Add("Series6")
        Me.Chart1.Series.Add("Series7")
        Me.Chart1.Series.Add("Series8")
        Me.Chart1.Series.Add("Series9")

        'CÁLCULOS==================================================================================

        'Resistencia dos matériais
        Dim fcd As Double = fck / ɣc
        Dim fyd As Double = fyk / ɣs

        'deformações
        Dim ec2 As Double = 0.002

        ' Tensões de cálculo
        Dim ksσ As Double = fyd

        ' Armadura
        Dim As1 As Double = PI / 4 * db ^ 2 ' cm² - área de uma barra
        Dim ys As Double, yh As Double
        Dim Dmxk As Double, Dmyk As Double
        Dim Dmxs As Double, Dmys As Double
        Dim kcAc As Double
        Dim Mxrd As Double, Myrd As Double

        ' Obter as coordenadas do prisma auxiliar
        Dim nbarra As Double = nbarx * 2 + (nbary - 2) * 2
        Dim n As Double
        ' The longer side is split into 25 cells, and the shorter side's cell count is rounded to
        ' the nearest whole number so cells stay nearly square; for example, b=40 and h=20 give
        ' ys=1.6, 20/1.6=12.5, which rounds up to n=13 and gives yh≈1.538.
        If bx_seção > hy_seção Then
            ys = bx_seção / 25
            If (hy_seção / ys - Floor(hy_seção / ys)) >= 0.5 Then
                n = Floor(hy_seção / ys) + 1
            Else
                n = Floor(hy_seção / ys)
            End If

            yh = hy_seção / n
        Else
            yh = hy_seção / 25
            If (bx_seção / yh - Floor(bx_seção / yh)) >= 0.5 Then
                n = Floor(bx_seção / yh) + 1
            Else
                n = Floor(bx_seção / yh)
            End If
            ys = bx_seção / n
        End If


        ' Assigning to Integer rounds the quotient, which recovers 25 and n even when the division
        ' is slightly off due to floating point.
        Dim NdivsX As Integer = bx_seção / ys
        Dim NdivsY As Integer = hy_seção / yh
        Dim ponto_X As Integer = NdivsY * NdivsX
        Dim Ac As Double = ys * yh


        ' ΔN is divided by Nsd, so a zero axial force is replaced by a tiny positive value.
        If Nsd = 0 Then Nsd = 0.0001

        Dim xy(ponto_X, 0), yx(ponto_X, 0) As Double

        Dim x1 As Double, y1 As Double
        Dim p As Integer = 0
        For i As Integer = 1 To NdivsY
            For j As Integer = 1 To NdivsX

                ' These are cell centroids measured from the bottom-left corner at (0,0), stored
                ' row by row from the bottom.
                x1 = ys / 2 + ys * (j - 1)
                y1 = yh / 2 + yh * (i - 1)
                xy(p, 0) = x1
                yx(p, 0) = y1
                p += 1
            Next

        Next
        Dim xcab(nbarra, 0), ycab(nbarra, 0) As Double
        Dim ycabi As Double, xcabi As Double
        ' Bar rows and columns span from cover c to the opposite face minus c, so both counts need
        ' to be at least 2.
        Dim yvao As Double = (hy_seção - 2 * c) / (nbarx - 1)
        Dim xvao As Double = (bx_seção - 2 * c) / (nbary - 1)
        Dim pp As Integer = 0
        For i As Integer = 1 To nbarx
            For J As Integer = 1 To nbary
                xcabi = c + xvao * (J - 1)
                ycabi = c + yvao * (i - 1)

                ' Only grid positions on the outer rows or columns become bars, which leaves the
                ' interior empty.
                If i = 1 Or J = 1 Or i = nbarx Or J = nbary Then
                    xcab(pp, 0) = xcabi
                    ycab(pp, 0) = ycabi
                    pp = pp + 1
                End If
            Next
        Next


        'CALCULO DO Mxrd e Myrd ====================================================================
        ' Varredura - passos de alfa de 0 a 90 graus
        'colocar os valores do Mxrd e Myrd em arrays 
        Dim MX(System.Convert.ToInt16(90 / varang + 1), 0), MY(System.Convert.ToInt16(90 / varang + 1), 0) As Double
        Dim os As Integer = 0

        Dim alfa, tgα, Y_ref As Double
        For i As Integer = 0 To 90 Step varang                  'ROTAÇÃO DA LINHA NEUTRA

            alfa = i * (PI / 180)

            tgα = Tan(alfa)

            ' Y_ref is the distance from the compressed corner to the bar at cover c in the far
            ' corner, measured normal to the neutral line, and it serves as the depth that ksi
            ' scales.
            Y_ref = (hy_seção - c) * Cos(alfa) + (bx_seção - c) * Sin(alfa)

            Dim ΔN As Double = Double.PositiveInfinity
            ' The search starts at ksi 0 with a raw step of 0.1 divided by λ, so the first move is
            ' 0.05. A negative Nsd starts at 1.1 and reverses the step direction.
            Dim ksi As Double = 0, Δξ As Double = 1, Δi As Double = 0.1, λ As Double = 2

            If Nsd < 0 Then
                ksi = 1.1
                Δi = -0.1
            End If

            ' Iteration stops once the resisting axial force is within 0.5 % of Nsd.
            Do While Abs(ΔN) > 0.005
                Dim XII As Double = ksi * Y_ref
                Dim Y_nn As Double = Y_ref - XII
                ' x1z is where the rotated neutral line crosses x=0, so for each point the
                ' distance y further down is positive on the compressed side above the line.
                Dim x1z As Double = hy_seção - XII / Cos(alfa)

                ' CÁLCULOS DOS CONCRETOS
                Dim ɛ1 As Double
                ' 0.259 is 3.5 / (3.5 + 10): below it the reference bar is at 10‰ (pivot A), above
                ' it the extreme concrete fibre is at 3.5‰ (pivot B), and past 1.1 the fibre at 3/7
                ' of the depth h is at 2‰ (pivot C). ɛ1 is strain per cm of distance from the
                ' neutral line.
                If ksi <= 0.259 Then  'Pivô A
                    ɛ1 = 0.01 / Y_nn
                ElseIf ksi > 0.259 And ksi <= 1.1 Then 'Pivô B
                    ɛ1 = 0.0035 / XII
                Else 'Pivô C
                    ɛ1 = ec2 / (XII - 3 / 7 * (hy_seção * Cos(alfa) + bx_seção * Sin(alfa)))
                End If
                ' The concrete forces are in kN, and the moments are taken about the section
                ' centre in kN·cm, then multiplied by 0.01 to give kN·m, matching Mxd and Myd.
                Dim DNc As Double = 0, DMxc As Double = 0, DMyc As Double = 0

                For ppp As Integer = 0 To ponto_X - 1

                    Dim y As Double = (yx(ppp, 0) - (x1z + tgα * xy(ppp, 0))) * Cos(alfa)
                    Dim Δy As Double = yx(ppp, 0) - hy_seção / 2
                    Dim Δx As Double = xy(ppp, 0) - bx_seção / 2

                    Dim Ɛc As Double = y * ɛ1 'translação

                    ' This is a parabola up to 2‰ strain and a constant value beyond it; for
                    ' example, Ɛc=0.001 gives fc = 1 − 0.25 = 0.75. fc is only set and used for
                    ' cells above the neutral line, so tensioned concrete carries nothing.
                    Dim fc As Double 'encruamento (transformação)
                    If y > 0 Then
                        If Ɛc >= ec2 Then
                            fc = 1
                        Else
                            fc = 1 - (1 - Ɛc / ec2) ^ 2
                        End If
                    End If


                    If y > 0 Then
                        kcAc = 0.85 * fcd * fc * Ac
                        Dmxk = kcAc * Δy
                        Dmyk = -kcAc * Δx

                        DNc += kcAc
                        DMxc += Dmxk * 0.01
                        DMyc += Dmyk * 0.01
                    End If

                Next

                Dim Nsc As Double = 0, Nst As Double = 0, Mxst As Double = 0, Myst As Double = 0, Mxsc As Double = 0, Mysc As Double = 0
                For pp = 0 To nbarra - 1


                    Dim y As Double = (ycab(pp, 0) - (x1z + tgα * xcab(pp, 0))) * Cos(alfa)
                    Dim Δy As Double = ycab(pp, 0) - hy_seção / 2
                    Dim Δx As Double = xcab(pp, 0) - bx_seção / 2

                    Dim Ɛs As Double = y * ɛ1
                    ' The steel is linear with a modulus of 21000 kN/cm² and is capped at ±fyd;
                    ' for example, fyk=50 and ɣs=1.15 give fyd≈43.48, which is reached at about
                    ' 2.07‰.
                    Dim σs As Double = 21000 * Ɛs 'encruamento
                    If σs > ksσ Then
                        σs = ksσ

                    ElseIf σs < -ksσ Then
                        σs = -ksσ

                    End If
                    ' The grid cells already count concrete where compressed bars sit, so 0.85·fcd
                    ' is subtracted to avoid counting that area twice.
                    If y > 0 Then
                        σs -= 0.85 * fcd
                    End If
                    Dim Ds As Double = σs * As1 'discretização

                    ' Compressed and tensioned bars use the same formulas and are only summed
                    ' separately; they are added back together in Nrd.
                    If y > 0 Then
                        Dmxs = Ds * Δy
                        Dmys = -Ds * Δx
                        Nsc += Ds
                        Mxsc += Dmxs * 0.01
                        Mysc += Dmys * 0.01
                    Else
                        Dmxs = Ds * Δy
                        Dmys = -Ds * Δx
                        Nst += Ds
                        Mxst += Dmxs * 0.01
                        Myst += Dmys * 0.01

                    End If
                Next
                ' Compression is positive, so ΔN < 0 means the section resists too little and ksi
                ' must grow when Nsd is positive.
                Dim Nrd As Double = DNc + Nst + Nsc
                ΔN = (Nrd - Nsd) / Nsd


                Mxrd = DMxc + Mxst + Mxsc
                Myrd = DMyc + Myst + Mysc

                ' Every iteration that follows a downward move divides the step by 4 more, for
                ' example 0.05, then 0.0125, then 0.003125, so the search narrows after each
                ' overshoot.
                If Δξ < 0 Then
                    λ = λ * 4
                End If
                If ΔN < 0 Then
                    If Δξ < 0 Then
                        Δξ *= -1
                    End If
                    ksi = ksi + Δi / λ
                ElseIf ΔN > 0 Then
                    If Δξ > 0 Then
                        Δξ *= -1
                    End If
                    ksi = ksi - Δi / λ
                End If
            Loop

            ' The moments from the converged ksi become this angle's point on the envelope.
            MX(os, 0) = Mxrd
            MY(os, 0) = Myrd

            os += 1
        Next

        '' PLOT =============================================================================

        Me.Chart1.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
        ' The Line series draw the envelope, and the Point series mark each computed angle;
        ' Series9 holds only the design point.
        Me.Chart1.Series("Series2").ChartType = DataVisualization.Charting.SeriesChartType.Point
        Me.Chart1.Series("Series3").ChartType = DataVisualization.Charting.SeriesChartType.Line
        Me.Chart1.Series("Series4").ChartType = DataVisualization.Charting.SeriesChartType.Point
        Me.Chart1.Series("Series5").ChartType = DataVisualization.Charting.SeriesChartType.Line
        Me.Chart1.Series("Series6").ChartType = DataVisualization.Charting.SeriesChartType.Point
        Me.Chart1.Series("Series7").ChartType = DataVisualization.Charting.SeriesChartType.Line
        Me.Chart1.Series("Series8").ChartType = DataVisualization.Charting.SeriesChartType.Point
        Me.Chart1.Series("Series9").ChartType = DataVisualization.Charting.SeriesChartType.Point


        ' Each first-quadrant point is mirrored by sign into the other three quadrants to close
        ' the envelope. The design point is added again on every pass, so it appears once per
        ' angle.
        For i As Integer = 0 To os - 1

            Me.Chart1.Series("Series1").Points.AddXY(MX(i, 0), MY(i, 0))
            Me.Chart1.Series("Series2").Points.AddXY(MX(i, 0), MY(i, 0))


            Me.Chart1.Series("Series3").Points.AddXY(MX(i, 0), -MY(i, 0))
            Me.Chart1.Series("Series4").Points.AddXY(MX(i, 0), -MY(i, 0))

            Me.Chart1.Series("Series5").Points.AddXY(-MX(i, 0), -MY(i, 0))
            Me.Chart1.Series("Series6").Points.AddXY(-MX(i, 0), -MY(i, 0))

            Me.Chart1.Series("Series7").Points.AddXY(-MX(i, 0), MY(i, 0))
            Me.Chart1.Series("Series8").Points.AddXY(-MX(i, 0), MY(i, 0))

            Me.Chart1.Series("Series9").Points.AddXY(Mxd, Myd)



        Next

    End Sub

End Class
