' Simulates an internal-burning solid rocket grain and charts its thrust or chamber pressure
' against time. Button1_Click checks the form fields, sets up grain and nozzle geometry, then
' steps the port diameter outward in tm equal increments. Each step calls one burn-rate routine
' (kndx, knsu, knsb or zxrl, picked by radio button). That routine reads the shared P, Ab and At
' and writes back the burn rate a and a new P. The loop then advances time, nozzle erosion and
' burning area and stores a sample in dp. Form1_Load draws empty axes and zeroes P, Timer1_Tick
' keeps the inputs numeric, and the CSV export reads dp, t and P after a run.
Imports System.Drawing.Drawing2D
Public Class Form1

#Region "内弹道流场计算主体"

#Region "计算按钮"
    ''' <summary>
    ''' Runs the whole simulation from the form fields and redraws the chart; every failed check
    ''' shows the same message box and leaves the previous chart in place. Timer1 is switched off at
    ''' the start and back on at the end on every path.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Sp, Ph, Ps, dl, de, ero, alpha, k, m, tm, as1, B, roS, Pk, Ps6, Pt, L As Object
        Dim ref2 As Drawing.Point
        Timer1.Enabled = False
        ' These seven fields are required for every propellant; the custom-propellant fields are
        ' checked only when RadioButton6 is selected.
        If TextBox2.Text <> "" And TextBox3.Text <> "" And TextBox4.Text <> "" And TextBox5.Text <> "" And TextBox6.Text <> "" And TextBox23.Text <> "" And TextBox24.Text <> "" Then
            ' The custom propellant also needs its density, its characteristic velocity and the a and n
            ' of each band that a bound other than 999 lets the pressure reach.
            If IsNumeric(TextBox2.Text) And IsNumeric(TextBox3.Text) And IsNumeric(TextBox4.Text) And IsNumeric(TextBox5.Text) And IsNumeric(TextBox6.Text) And IsNumeric(TextBox23.Text) And IsNumeric(TextBox24.Text) And (RadioButton6.Checked = False Or
                    (IsNumeric(TextBox22.Text) And IsNumeric(TextBox9.Text) And IsNumeric(TextBox7.Text) And IsNumeric(TextBox8.Text) And
                    (TextBox10.Text = "999" Or IsNumeric(TextBox11.Text) And IsNumeric(TextBox12.Text)) And (TextBox13.Text = "999" Or IsNumeric(TextBox14.Text) And IsNumeric(TextBox15.Text)) And
                    (TextBox16.Text = "999" Or IsNumeric(TextBox17.Text) And IsNumeric(TextBox18.Text)) And (TextBox19.Text = "999" Or IsNumeric(TextBox20.Text) And IsNumeric(TextBox21.Text)))) Then
                ' With implicit conversion the text is compared as a number. TextBox23 must be a
                ' positive whole number (Fix leaves it unchanged) and TextBox24 at least 1, while
                ' TextBox6 only has to be numeric, so zero passes.
                If TextBox2.Text > 0 And TextBox3.Text > 0 And TextBox4.Text > 0 And TextBox5.Text > 0 And TextBox23.Text > 0 And Fix(TextBox23.Text) = TextBox23.Text And TextBox24.Text >= 1 Then
                    ' All five length fields are scaled by 1/1000 before they are combined with P,
                    ' which is in Pa.
                    dl = CSng(TextBox2.Text) / 1000
                    Ph = CSng(TextBox3.Text) / 1000
                    Ps = CSng(TextBox4.Text) / 1000
                    de = CSng(TextBox5.Text) / 1000
                    ero = CSng(TextBox6.Text) / 1000
                    B = CSng(TextBox23.Text)
                    ' P, t, At, Ab and a are shared with the burn-rate routines; P starts at 100
                    ' kPa so the first call has a defined pressure.
                    P = 100 * 1000 'Pa
                    Pi = 3.1415925
                    t = 0
                    At = Pi * ((de / 2) ^ 2)
                    ' At the start only the port surface burns: the circumference of diameter Ps
                    ' times the grain length dl.
                    Ab = Pi * Ps * dl
                    ' roS is a density factor times the annulus area between Ph and Ps times dl,
                    ' and it later divides the total impulse. The custom fuel uses TextBox22 times
                    ' 1000; the fixed fuels use 1800.
                    If RadioButton6.Checked = True Then roS = CSng(TextBox22.Text) * Pi * (((Ph / 2) ^ 2) - ((Ps / 2) ^ 2)) * 1000.0 * dl Else roS = 1800 * Pi * (((Ph / 2) ^ 2) - ((Ps / 2) ^ 2)) * dl
                    Pt = 0
                    tm = 5000
                    ' The web (Ph - Ps)/2 is split into tm radial steps, so after tm steps of Ps
                    ' += 2*Sp the port diameter equals Ph. Example: Ph = 0.040 m and Ps = 0.020 m
                    ' give Sp = 0.02 / 10000 = 2e-6 m per step.
                    Sp = (Ph - Ps) / (2 * tm)
                    k = 1
                    alpha = 1.043
                    km = 1.133

                    '压力计算!
                    Pk = 101 * 1000.0
                    ' Ps6 keeps 1.01 whenever none of the searches below finds a match.
                    Ps6 = 1.01
                    ' as1 is computed once from the initial throat area and is not updated when
                    ' erosion widens At.
                    as1 = At * CSng(TextBox24.Text)
                    ' For a value of exactly 1 no search runs.
                    If CSng(TextBox24.Text) = 1 Then
                    ElseIf CSng(TextBox24.Text) < 9 Then
                        ' Scans trial values m/500 from 1.000 to 10.000 in steps of 0.002 and
                        ' takes the first whose expression lies within 0.01 of TextBox24. Setting
                        ' m to the upper bound ends the For loop right after that match.
                        For m = 500 To 5000 Step 1
                            If (((CSng(TextBox24.Text) - ((1 / (m / 500)) * (((1 + 0.0665 * ((m / 500) ^ 2)) / (1.0665)) ^ (8.0187969924812030075187969924812)))) ^ 2) ^ 0.5) < 0.01 Then
                                Ps6 = (m / 500)
                                m = 5000
                            End If
                        Next
                    ElseIf CSng(TextBox24.Text) < 30 Then
                        ' Coarser search for larger values: trials from 1.00 to 30.00 in steps of
                        ' 0.01, with a tolerance of 0.1.
                        For m = 100 To 3000 Step 1
                            If (((CSng(TextBox24.Text) - ((1 / (m / 100)) * (((1 + 0.0665 * ((m / 100) ^ 2)) / (1.0665)) ^ (8.0187969924812030075187969924812)))) ^ 2) ^ 0.5) < 0.1 Then
                                Ps6 = (m / 100)
                                m = 3000
                            End If
                        Next
                    Else
                        ' Same grid as the previous branch, but with a tolerance of 1.
                        For m = 100 To 3000 Step 1
                            If (((CSng(TextBox24.Text) - ((1 / (m / 100)) * (((1 + 0.0665 * ((m / 100) ^ 2)) / (1.0665)) ^ (8.0187969924812030075187969924812)))) ^ 2) ^ 0.5) < 1 Then
                                Ps6 = (m / 100)
                                m = 3000
                            End If
                        Next
                    End If
                    '===压力结算结束
                    ReDim dp(tm)
                    For m = 0 To tm

                        ' The routine sets a and the next P from the current P, Ab and At. Each
                        ' step's pressure therefore comes from the previous step's pressure, not
                        ' from solving the new geometry. If no propellant button is checked, a and
                        ' P keep their old values.
                        If RadioButton6.Checked = True Then
                            zxrl(P)
                        ElseIf RadioButton3.Checked = True Then
                            kndx(P)
                        ElseIf RadioButton4.Checked = True Then
                            knsu(P)
                        ElseIf RadioButton5.Checked = True Then
                            knsb(P)
                        End If
                        ' Each step lasts Sp*1000/a seconds, so a must already hold this step's
                        ' burn rate; a burn rate of zero would divide by zero here.
                        t += (Sp / a) * 1000
                        ' The throat diameter grows by 2*ero for each second of this step, and At
                        ' is refreshed from it.
                        de += 2 * Sp / a * 1000 * ero
                        At = Pi * (de / 2) ^ 2
                        Ps += 2 * Sp
                        ' With CheckBox1 the grain ends burn too. Each of the B segments loses Sp
                        ' from both ends, so dl shrinks by 2*B*Sp and 2*B annular end faces join
                        ' the burning area.
                        If CheckBox1.Checked = True Then
                            dl -= 2 * B * Sp
                            Ab = Pi * Ps * dl + (2 * B) * Pi * (((Ph / 2) ^ 2) - ((Ps / 2) ^ 2))
                        Else
                            Ab = Pi * Ps * dl
                        End If
                        If RadioButton1.Checked = True Then
                            Pk = P / ((1 + ((alpha - 1) / 2) * (Ps6 ^ 2)) ^ (alpha / (alpha - 1))) 'P=P1*(1+((k-1)/2)*(Ma^2))^((-k)/(k-1))
                            ' Pk is floored at 101 kPa whenever the relation gives less than 100
                            ' kPa.
                            If Pk < 100 * 1000.0 Then
                                Pk = 101 * 1000.0
                            End If
                            ' k is 0.8 times the momentum term plus the pressure term (Pk - 100
                            ' kPa)/P scaled by as1/At. Because Pk is floored, the pressure term is
                            ' never negative. F = k*P*At gives thrust in N.
                            k = 0.8 * (((((2 * (alpha ^ 2)) / (alpha - 1))) * ((2 / (alpha + 1)) ^ ((alpha + 1) / (alpha - 1))) * (1 - ((Pk / P) ^ ((alpha - 1) / alpha))))) ^ (1 / 2) + ((Pk - 100 * 1000.0) / P) * (as1 / At)
                            F = (k * P * At)
                            dp(m) = F
                        ElseIf RadioButton2.Checked = True Then
                            ' Pressure mode stores the raw chamber pressure in Pa; the label and
                            ' chart convert it to MPa later.
                            dp(m) = P
                        End If
                    Next
                    ' Zero samples, which remain when neither RadioButton1 nor RadioButton2 is
                    ' checked, are raised to 100 so the chart scaling has a non-zero peak. Pt ends
                    ' as the largest sample.
                    For m = 0 To tm
                        If dp(m) = 0 Then
                            dp(m) = 100
                        End If
                        If dp(m) > Pt Then
                            Pt = dp(m)
                        End If
                    Next
                    L = 0
                    If RadioButton1.Checked = True Then
                        ' The samples are summed as if evenly spaced t/tm apart to give total
                        ' impulse L. Dividing L by roS gives the per-kilogram figure.
                        For m = 0 To tm
                            L = L + ((dp(m) * t) / tm)
                        Next
                        Label14.Text = "工作时间:" & Format(t, "0.00") & "s  总冲:" & Format(L, "0.0") & "N*s  比冲:" & Format(L / roS, "0.0") & "N*s/kg"
                    ElseIf RadioButton2.Checked = True Then
                        Label14.Text = "工作时间:" & Format(t, "0.00") & "s"
                        ' Pt is converted to MPa for the axis labels and the scaling; the curve
                        ' code divides each sample by 1e6 to match.
                        Pt = Pt / 1000000.0
                    End If
                    ' The chart is drawn off-screen on a new bitmap. The origin is at x = 45 and
                    ' 40 px above the bottom, and both axis lines end in arrow caps.
                    Dim Pic As New Bitmap(PictureBox1.Width, PictureBox1.Height)
                    Dim g As Graphics = Graphics.FromImage(Pic)
                    Dim p1 As New Pen(Drawing.Color.AliceBlue)
                    Dim p3 As New Pen(Drawing.Color.Green)
                    p1.EndCap = Drawing2D.LineCap.ArrowAnchor
                    g.DrawLine(p1, 45, PictureBox1.Height - 40, 45, 30)
                    g.DrawLine(p1, 45, PictureBox1.Height - 40, PictureBox1.Width - 27, PictureBox1.Height - 40)
                    Dim s1 As New Drawing.SolidBrush(Drawing.Color.Green)
                    ref2 = New Drawing.Point
                    If RadioButton1.Checked = True Then
                        g.DrawString("N", Me.Font, s1, 23, 30)
                    ElseIf RadioButton2.Checked = True Then
                        g.DrawString("Mpa", Me.Font, s1, 18, 30)
                    End If
                    g.DrawString("s", Me.Font, s1, PictureBox1.Width - 27, PictureBox1.Height - 30)
                    Dim segStart As New Drawing.Point
                    Dim segEnd As New Drawing.Point
                    ' sinceDrawn starts at 50 so a segment is drawn at m = 0. After that, one
                    ' segment covers each 50 samples: m = 0, 50, ..., 4950, with the last ending
                    ' at sample 5000.
                    Dim sinceDrawn As Object = 50
                    For m = 0 To tm - 50
                        If sinceDrawn = 50 Then
                            sinceDrawn = 0
                            ' X maps the sample index onto width - 100 pixels, and Y scales each
                            ' sample by the peak so the highest point sits height - 100 px above
                            ' the baseline. Example: a 400 px wide box and m = 2500 give 45 +
                            ' 300*2500/5000 = 195.
                            segStart.X = 45 + ((PictureBox1.Width - 100) * m) / tm
                            segEnd.X = 45 + ((PictureBox1.Width - 100) * (m + 50)) / tm
                            If RadioButton1.Checked = True Then
                                segStart.Y = (dp(m) / Pt) * (PictureBox1.Height - 100)
                                segEnd.Y = (dp(m + 50) / Pt) * (PictureBox1.Height - 100)
                            ElseIf RadioButton2.Checked = True Then
                                segStart.Y = ((dp(m) / 1000000.0) / Pt) * (PictureBox1.Height - 100)
                                segEnd.Y = ((dp(m + 50) / 1000000.0) / Pt) * (PictureBox1.Height - 100)
                            End If
                            g.DrawLine(p3, segStart.X - 5, PictureBox1.Height - 40 - segStart.Y, segEnd.X - 5, PictureBox1.Height - 40 - segEnd.Y)
                        End If
                        sinceDrawn += 1
                    Next
                    ' Closes the curve by drawing from the last segment end down to the baseline
                    ' at width - 50.
                    g.DrawLine(p3, segEnd.X - 5, PictureBox1.Height - 40 - segEnd.Y, PictureBox1.Width - 50, PictureBox1.Height - 40)
                    ' Draws seven labelled grid lines at Pt*m/6. Values above 100 get whole
                    ' numbers, above 10 one decimal, otherwise two. Pt is in N in thrust mode and
                    ' in MPa in pressure mode.
                    If Pt > 100 Then
                        ref2.X = 0
                        ref2.Y = PictureBox1.Height - 40
                        For m = 0 To 6 Step 1
                            g.DrawString(Format((Pt * m) / 6, "0"), Me.Font, s1, ref2.X + 15, ref2.Y - 5)
                            g.DrawLine(p1, ref2.X + 43, ref2.Y, ref2.X + 45, ref2.Y)
                            g.DrawLine(p1, 45, ref2.Y, PictureBox1.Width - 27, ref2.Y)
                            ref2.Y = ref2.Y - ((PictureBox1.Height - 100) / 6)
                        Next
                    ElseIf Pt > 10 Then
                        ref2.X = 0
                        ref2.Y = PictureBox1.Height - 40
                        For m = 0 To 6 Step 1
                            g.DrawString(Format((Pt * m) / 6, "0.0"), Me.Font, s1, ref2.X + 15, ref2.Y - 5)
                            g.DrawLine(p1, ref2.X + 43, ref2.Y, ref2.X + 45, ref2.Y)
                            g.DrawLine(p1, 45, ref2.Y, PictureBox1.Width - 27, ref2.Y)
                            ref2.Y = ref2.Y - ((PictureBox1.Height - 100) / 6)
                        Next
                    Else
                        ref2.X = 0
                        ref2.Y = PictureBox1.Height - 40
                        For m = 0 To 6 Step 1
                            g.DrawString(Format((Pt * m) / 6, "0.00"), Me.Font, s1, ref2.X + 15, ref2.Y - 5)
                            g.DrawLine(p1, ref2.X + 43, ref2.Y, ref2.X + 45, ref2.Y)
                            g.DrawLine(p1, 45, ref2.Y, PictureBox1.Width - 27, ref2.Y)
                            ref2.Y = ref2.Y - ((PictureBox1.Height - 100) / 6)
                        Next
                    End If
                    ' Draws nine time ticks labelled t*m/8, spaced (width - 100)/8 apart along the
                    ' baseline.
                    ref2.X = 45
                    ref2.Y = PictureBox1.Height - 50
                    For m = 0 To 8 Step 1
                        g.DrawString(Format((t * m) / 8, "0.00"), Me.Font, s1, ref2.X - 8, ref2.Y + 20)
                        g.DrawLine(p1, ref2.X, ref2.Y + 12, ref2.X, ref2.Y + 10)
                        ref2.X = ref2.X + ((PictureBox1.Width - 100) / 8)
                    Next

                    ' The old image is disposed only after the new bitmap is assigned, so the
                    ' PictureBox never shows a disposed image.
                    g.Dispose() : p1.Dispose() : p3.Dispose() : s1.Dispose()
                    Dim old As Image = PictureBox1.Image
                    PictureBox1.Image = Pic
                    If old IsNot Nothing Then old.Dispose()
                Else
                    MsgBox("发动机参数有误！")
                End If
            Else
                MsgBox("发动机参数有误！")
            End If
        Else
            MsgBox("发动机参数有误！")
        End If
        Timer1.Enabled = True
    End Sub
#End Region

#Region "燃速率公式"
#Region "KNDX"
    ''' <summary>
    ''' Picks the KNDX burn rate a from the pressure band of Px (Pa turned into MPa), then sets P =
    ''' (Ab/At)*1804*a*899/1000. Example: Px = 0.1 MPa gives a = 8.875*0.1^0.619 ≈ 2.13; with Ab/At
    ''' = 100, P ≈ 345 kPa, which the next step uses. Only the lowest band floors P at 101 kPa.
    ''' </summary>
    Private Sub kndx(ByVal Px)
        Px = Px * 10 ^ -6
        If Px < 0.779 Then
            a = 8.875 * Px ^ 0.619
            '计算压力,开始
            P = (((Ab / At) * 1804 * a) * 899) / 1000.0
            If P <= 100 * 1000.0 Then
                P = 101 * 1000
            End If
            '计算压力,结束
        ElseIf 0.779 <= Px And Px < 2.572 Then
            a = (7.553 * Px ^ -0.009)
            '计算压力,开始
            P = (((Ab / At) * 1804 * a) * 899) / 1000.0
            '计算压力,结束
        ElseIf 2.572 <= Px And Px < 5.93 Then
            a = (3.841 * Px ^ 0.688)
            '计算压力,开始
            P = (((Ab / At) * 1804 * a) * 899) / 1000.0
            '计算压力,结束
        ElseIf 5.93 <= Px And Px < 8.502 Then
            a = 17.2 * Px ^ -0.148
            '计算压力,开始
            P = (((Ab / At) * 1804 * a) * 899) / 1000.0
            '计算压力,结束
        ElseIf 8.502 <= Px Then
            a = 4.775 * Px ^ 0.442
            '计算压力,开始
            P = (((Ab / At) * 1804 * a) * 899) / 1000.0
            '计算压力,结束
        End If
    End Sub
#End Region


#Region "KNSU"
    ''' <summary>
    ''' KNSU uses one power law at all pressures and the same pressure form with its own
    ''' coefficients, always floored at 101 kPa.
    ''' </summary>
    Private Sub knsu(ByVal Px)
        Px = Px * 10 ^ -6
        a = 8.263 * Px ^ 0.319
        '计算压力,开始
        P = (((Ab / At) * 1813 * a) * 905) / 1000.0
        If P <= 100 * 1000.0 Then
            P = 101 * 1000
        End If
        '计算压力,结束
    End Sub
#End Region


#Region "KNSB"
    ''' <summary>
    ''' KNSB splits pressure into five bands at 0.807, 1.503, 3.792 and 7.033 MPa; as in kndx, only
    ''' the lowest band floors P.
    ''' </summary>
    Private Sub knsb(ByVal Px)
        Px = Px * 10 ^ -6
        If Px < 0.807 Then
            a = 10.708 * Px ^ 0.625
            '计算压力,开始
            P = (((Ab / At) * 1767 * a) * 894) / 1000.0
            If P <= 100 * 1000.0 Then
                P = 101 * 1000
            End If
        ElseIf 0.807 <= Px And Px < 1.503 Then
            a = 8.763 * Px ^ -0.314
            '计算压力,开始
            P = (((Ab / At) * 1767 * a) * 894) / 1000.0
        ElseIf 1.503 <= Px And Px < 3.792 Then
            a = 7.852 * Px ^ -0.013
            '计算压力,开始
            P = (((Ab / At) * 1767 * a) * 894) / 1000.0
        ElseIf 3.792 <= Px And Px < 7.033 Then
            a = 3.907 * Px ^ 0.535
            '计算压力,开始
            P = (((Ab / At) * 1767 * a) * 894) / 1000.0
        ElseIf 7.033 <= Px Then
            a = 9.653 * Px ^ 0.064
            '计算压力,开始
            P = (((Ab / At) * 1767 * a) * 894) / 1000.0
        End If
    End Sub
#End Region


#Region "自定义"
    ''' <summary>
    ''' The bounds in TextBox10, 13, 16 and 19 (MPa) split pressure into five bands, each with its
    ''' own coefficient and exponent. The text is converted on every comparison, and a band is
    ''' reachable only if the bounds increase. A bound of 999, which Timer1_Tick writes into any
    ''' non-numeric bound, keeps every band above it out of reach below 999 MPa.
    ''' </summary>
    Private Sub zxrl(ByVal Px)
        Px = Px * 10 ^ -6
        If Px < TextBox10.Text Then
            a = TextBox7.Text * (Px ^ TextBox8.Text)
            '计算压力,开始
            P = ((((Ab / At) * TextBox22.Text) * a) * TextBox9.Text)
            If P <= 100 * 1000.0 Then
                P = 101 * 1000
            End If
        ElseIf TextBox10.Text <= Px And Px < TextBox13.Text Then
            a = TextBox11.Text * (Px ^ TextBox12.Text)
            '计算压力,开始
            P = ((((Ab / At) * TextBox22.Text) * a) * TextBox9.Text)
        ElseIf TextBox13.Text <= Px And Px < TextBox16.Text Then
            a = TextBox14.Text * (Px ^ TextBox15.Text)
            '计算压力,开始
            P = ((((Ab / At) * TextBox22.Text) * a) * TextBox9.Text)
        ElseIf TextBox16.Text <= Px And Px < TextBox19.Text Then
            a = TextBox17.Text * (Px ^ TextBox18.Text)
            '计算压力,开始
            P = ((((Ab / At) * TextBox22.Text) * a) * TextBox9.Text)
        ElseIf TextBox19.Text <= Px Then
            a = TextBox20.Text * (Px ^ TextBox21.Text)
            '计算压力,开始
            P = ((((Ab / At) * TextBox22.Text) * a) * TextBox9.Text)
        End If
    End Sub
#End Region
#End Region


#End Region



#Region "非事件函数"

    ''' <summary>
    ''' While Timer1 is enabled, each tick shows a status hint for the custom propellant and clears
    ''' any field whose text is not numeric at that moment. It writes 999 into invalid band bounds
    ''' and copies the bounds into their labels.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If RadioButton6.Checked = True Then
            ToolStripStatusLabel1.Text = "请填写<自定义燃料>中的相关参数。"
        Else
            ToolStripStatusLabel1.Text = "Originator Seltevia"
        End If
        If IsNumeric(TextBox2.Text) = False Then TextBox2.Text = ""
        If IsNumeric(TextBox3.Text) = False Then TextBox3.Text = ""
        If IsNumeric(TextBox4.Text) = False Then TextBox4.Text = ""
        If IsNumeric(TextBox5.Text) = False Then TextBox5.Text = ""
        If IsNumeric(TextBox6.Text) = False Then TextBox6.Text = ""
        If IsNumeric(TextBox7.Text) = False Then TextBox7.Text = ""
        If IsNumeric(TextBox8.Text) = False Then TextBox8.Text = ""
        If IsNumeric(TextBox9.Text) = False Then TextBox9.Text = ""
        If IsNumeric(TextBox10.Text) = False Then TextBox10.Text = "999"
        If IsNumeric(TextBox11.Text) = False Then TextBox11.Text = ""
        If IsNumeric(TextBox12.Text) = False Then TextBox12.Text = ""
        If IsNumeric(TextBox13.Text) = False Then TextBox13.Text = "999"
        If IsNumeric(TextBox14.Text) = False Then TextBox14.Text = ""
        If IsNumeric(TextBox15.Text) = False Then TextBox15.Text = ""
        If IsNumeric(TextBox16.Text) = False Then TextBox16.Text = "999"
        If IsNumeric(TextBox17.Text) = False Then TextBox17.Text = ""
        If IsNumeric(TextBox18.Text) = False Then TextBox18.Text = ""
        If IsNumeric(TextBox19.Text) = False Then TextBox19.Text = "999"
        If IsNumeric(TextBox20.Text) = False Then TextBox20.Text = ""
        If IsNumeric(TextBox21.Text) = False Then TextBox21.Text = ""
        If IsNumeric(TextBox22.Text) = False Then TextBox22.Text = ""
        If IsNumeric(TextBox23.Text) = False Then TextBox23.Text = ""
        If IsNumeric(TextBox24.Text) = False Then TextBox24.Text = ""
        Label21.Text = TextBox10.Text & " Mpa"
        Label24.Text = TextBox13.Text & " Mpa"
        Label27.Text = TextBox16.Text & " Mpa"
        Label30.Text = TextBox19.Text & " Mpa"
    End Sub
#End Region

#Region "日志系统"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' P = 0 marks that no calculation has run yet; the CSV export refuses to write while it
        ' holds.
        P = 0

        ' Draws the same empty axes, grid lines and time ticks as Button1_Click, but without
        ' numbers.
        Dim Img As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim g As Graphics = Graphics.FromImage(Img)
        Dim p1 As New Pen(Drawing.Color.AliceBlue)
        Dim p3 As New Pen(Drawing.Color.Green)
        p1.EndCap = Drawing2D.LineCap.ArrowAnchor
        g.DrawLine(p1, 45, PictureBox1.Height - 40, 45, 30)
        g.DrawLine(p1, 45, PictureBox1.Height - 40, PictureBox1.Width - 27, PictureBox1.Height - 40)
        Dim s1 As New Drawing.SolidBrush(Drawing.Color.Green)
        Dim ref2 As New Drawing.Point
        If RadioButton1.Checked = True Then
            g.DrawString("N", Me.Font, s1, 23, 30)
        ElseIf RadioButton2.Checked = True Then
            g.DrawString("Mpa", Me.Font, s1, 18, 30)
        End If
        g.DrawString("s", Me.Font, s1, PictureBox1.Width - 27, PictureBox1.Height - 30)

        ref2.X = 0
        ref2.Y = PictureBox1.Height - 40

        For Px1 As Integer = 0 To 6 Step 1
            g.DrawLine(p1, ref2.X + 43, ref2.Y, ref2.X + 45, ref2.Y)
            g.DrawLine(p1, 45, ref2.Y, PictureBox1.Width - 27, ref2.Y)
            ref2.Y = ref2.Y - ((PictureBox1.Height - 100) / 6)
        Next

        ref2.X = 45
        ref2.Y = PictureBox1.Height - 50
        For Px1 As Integer = 0 To 8 Step 1
            g.DrawLine(p1, ref2.X, ref2.Y + 12, ref2.X, ref2.Y + 10)
            ref2.X = ref2.X + ((PictureBox1.Width - 100) / 8)
        Next

        PictureBox1.Image = Img
    End Sub

    ''' <summary>
    ''' End stops the program at once, without the normal form closing sequence.
    ''' </summary>
    Private Sub 退出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出ToolStripMenuItem.Click
        End

    End Sub

    Private Sub 使用说明ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 使用需知ToolStripMenuItem.Click
        ' Lists the model's assumptions: internal-burning motors only, no start-up or tail-off
        ' phase, standard KN propellants, ideal gas flow and no flame spread along the grain.
        MsgBox("1.此程序仅适用于内孔燃烧类固体火箭发动机。" & Chr(10) & "2.计算忽略发动机上升段与下降段过程。" & Chr(10) & "3.推进剂要求使用标准KN系列燃料。" & Chr(10) & "4.认为燃气流动等均为理想状态。" & Chr(10) & "5.忽略燃焰在药柱上传播的过程。" & Chr(10) & Chr(10) & "综上所述:本程序计算结果与实验结果间会存在误差。")

    End Sub
#End Region

#Region "参数解释"
    Private Sub 药柱总长度ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 药柱总长度ToolStripMenuItem.Click
        MsgBox("无论使用了多少节药柱，请填写这些药柱的总长度。")
    End Sub

    Private Sub 喷管侵蚀速度ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 喷管侵蚀速度ToolStripMenuItem.Click
        MsgBox("喷管在发动机工作中受燃气冲刷每秒损失的厚度。" & Chr(10) & "事实上侵蚀速度并不是定值，这里请输入平均值。")
    End Sub

    Private Sub 喷管扩张比ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 喷管扩张比ToolStripMenuItem.Click
        MsgBox("拉瓦尔喷管出口面积与喷管喉部面积的比值。" & Chr(10) & "注意：无收敛和扩张段的直喷管请输入 1")
    End Sub
#End Region

#Region "数据输出模块"
    Private Sub 输出当前图象数据CSV格式ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 输出当前图象数据CSV格式ToolStripMenuItem.Click
        ' Writes every fifth sample, 1001 rows of time,value, and overwrites any existing file.
        ' Time is taken as I1/5000 of t, so this 5000 must match tm in Button1_Click. The value is
        ' in N or Pa, depending on the mode of the last run.
        Dim csv
        SaveFileDialog1.Filter = "(*.csv)|*.csv"
        If P <> 0 Then
            If SaveFileDialog1.ShowDialog() = DialogResult.OK AndAlso SaveFileDialog1.FileName <> "" Then
                csv = ""
                For I1 As Integer = 0 To 5000 Step 5
                    csv = csv + Format((I1 / 5000) * t, "0.00000") + "," + Format(dp(I1), "0.000") + vbNewLine
                Next
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, csv, False)
            End If
        Else
            MsgBox("还没有绘制图象......")
        End If

    End Sub

#End Region

End Class
