''' <summary>
''' Computes the mean heat transfer coefficient for a fluid flowing across a heated cylinder, based
''' on the flow speed, the cylinder diameter, the free-stream and wall temperatures and the chosen
''' coolant. Form1_Load fills per-coolant property tables and populates the coolant list.
''' Calculate_Click validates the inputs, evaluates the fluid properties through the polynomial
''' helpers, picks a Reynolds-number band and writes the result and diagnostics to the output boxes.
''' The helpers read the class-level temperature fields, so Calculate_Click must set those fields
''' before calling them. The focus handlers clear the red highlighting that failed validation leaves
''' on the input boxes.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Both "vector" and "mysite" switch on the reduced-precision result, the extra links and the
    ''' title suffix; they differ only in the link data added in Form1_Load.
    ''' </summary>
    Dim demo_state As String = "vector"
    Dim i As Integer
    Dim num_of_coolant As Integer = 7
    Dim coolant_speed, cylinder_diameter, coolant_temp, cylinder_wall_temp, transfer_C As Single
    Dim kinematic_visco, T_max, T_min, Pr_inf, Pr_wall, Nu_mean, h_mean, coolant_thermal_conductivity As Single
    ''' <summary>
    ''' Arrays are dimensioned 0..num_of_coolant and only rows 1..7 are filled, so index 0 is never
    ''' used. Tmin and Tmax are in kelvin.
    ''' </summary>
    Dim coolant_name(num_of_coolant) As String, Tmin(num_of_coolant), Tmax(num_of_coolant) As Single
    ''' <summary>
    ''' For each coolant, column k holds the coefficient of T^k, with T in kelvin, for kinematic
    ''' viscosity (nu), thermal conductivity (ramda) and Prandtl number (Pr). Trailing zeros shorten
    ''' the polynomial to a lower degree.
    ''' </summary>
    Dim nu(num_of_coolant, 6), ramda(num_of_coolant, 6), Pr(num_of_coolant, 6) As Double
    Dim flag_CoolantSpeed As Integer = 1, flag_CoolantTemp As Integer = 1, flag_CoolantName As Integer = 1, flag_CylinderDiameter As Integer = 1, flag_CylinderWallTemp As Integer = 1

 
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each block fills one table row: the display name, the temperature range the fits are
        ' valid over, then seven coefficients for each property. The name string is also the key
        ' that Calculate_Click matches on, so it must stay identical in both places.
        coolant_name(1) = "空気 (常圧下)"
        Tmin(1) = 100 ' K
        Tmax(1) = 1500 ' K
        nu(1, 0) = +2.76836 * 10 ^ -7
        nu(1, 1) = -6.89933 * 10 ^ -9
        nu(1, 2) = +2.68441 * 10 ^ -10
        nu(1, 3) = -3.13808 * 10 ^ -13
        nu(1, 4) = +2.83209 * 10 ^ -16
        nu(1, 5) = -1.34922 * 10 ^ -19
        nu(1, 6) = +2.5872 * 10 ^ -23
        ramda(1, 0) = -0.00121838
        ramda(1, 1) = +0.00011083
        ramda(1, 2) = -7.08592 * 10 ^ -8
        ramda(1, 3) = -9.27806 * 10 ^ -12
        ramda(1, 4) = +1.09719 * 10 ^ -13
        ramda(1, 5) = -9.91333 * 10 ^ -17
        ramda(1, 6) = +2.72212 * 10 ^ -20
        Pr(1, 0) = +1.01092
        Pr(1, 1) = -0.00268613
        Pr(1, 2) = +9.75807 * 10 ^ -6
        Pr(1, 3) = -1.81806 * 10 ^ -8
        Pr(1, 4) = +1.81626 * 10 ^ -11
        Pr(1, 5) = -9.15729 * 10 ^ -15
        Pr(1, 6) = +1.82557 * 10 ^ -18

        coolant_name(2) = "軽水(液体常圧下) "
        Tmin(2) = 280 ' K
        Tmax(2) = 360 ' K
        nu(2, 0) = +4.25078 * 10 ^ -4
        nu(2, 1) = -4.92592 * 10 ^ -6
        nu(2, 2) = +2.1538 * 10 ^ -8
        nu(2, 3) = -4.20229 * 10 ^ -11
        nu(2, 4) = +3.08333 * 10 ^ -14
        nu(2, 5) = 0
        nu(2, 6) = 0
        ramda(2, 0) = -2.4151
        ramda(2, 1) = +2.70975 * 10 ^ -2
        ramda(2, 2) = -9.42083 * 10 ^ -5
        ramda(2, 3) = +1.5625 * 10 ^ -7
        ramda(2, 4) = -1.04167 * 10 ^ -10
        ramda(2, 5) = 0
        ramda(2, 6) = 0
        Pr(2, 0) = +3.78822 * 10 ^ +3
        Pr(2, 1) = -4.41691 * 10 ^ +1
        Pr(2, 2) = +1.94098 * 10 ^ -1
        Pr(2, 3) = -3.80375 * 10 ^ -4
        Pr(2, 4) = +2.80208 * 10 ^ -7
        Pr(2, 5) = 0
        Pr(2, 6) = 0

        coolant_name(3) = "軽水(液体飽和水)"
        Tmin(3) = 273.16 ' K
        Tmax(3) = 640 ' K
        nu(3, 0) = +3.35811 * 10 ^ -4
        nu(3, 1) = -4.35054 * 10 ^ -6
        nu(3, 2) = +2.33622 * 10 ^ -8
        nu(3, 3) = -6.6404 * 10 ^ -11
        nu(3, 4) = +1.05251 * 10 ^ -13
        nu(3, 5) = -8.81557 * 10 ^ -17
        nu(3, 6) = +3.04759 * 10 ^ -20
        ramda(3, 0) = +2.58994
        ramda(3, 1) = -4.49145 * 10 ^ -2
        ramda(3, 2) = +3.28736 * 10 ^ -4
        ramda(3, 3) = -1.14428 * 10 ^ -6
        ramda(3, 4) = +2.11597 * 10 ^ -9
        ramda(3, 5) = -2.01815 * 10 ^ -12
        ramda(3, 6) = +7.79562 * 10 ^ -16
        Pr(3, 0) = +3.45421 * 10 ^ +3
        Pr(3, 1) = -4.604 * 10 ^ +1
        Pr(3, 2) = +2.54263 * 10 ^ -1
        Pr(3, 3) = -7.43497 * 10 ^ -4
        Pr(3, 4) = +1.2131 * 10 ^ -6
        Pr(3, 5) = -1.04674 * 10 ^ -9
        Pr(3, 6) = +3.7312 * 10 ^ -13

        coolant_name(4) = "潤滑油(常圧下)"
        Tmin(4) = 280 ' K
        Tmax(4) = 400 ' K
        nu(4, 0) = 1.58193 * 10 ^ +34
        nu(4, 1) = -15.1018
        nu(4, 2) = 0
        nu(4, 3) = 0
        nu(4, 4) = 0
        nu(4, 5) = 0
        nu(4, 6) = 0
        ' Lubricating oil still gets its conductivity from the cubic polynomial through
        ' CoolantThermalConductivity. Only its viscosity and Prandtl number use the power-law
        ' form.
        ramda(4, 0) = +2.59 * 10 ^ -1
        ramda(4, 1) = -8.95833 * 10 ^ -4
        ramda(4, 2) = +2.5 * 10 ^ -6
        ramda(4, 3) = -2.60417 * 10 ^ -9
        ramda(4, 4) = 0 'skip
        ramda(4, 5) = 0 'skip
        ramda(4, 6) = 0 'skip
        Pr(4, 0) = 2.9819 * 10 ^ +39
        Pr(4, 1) = -14.3797
        Pr(4, 2) = 0
        Pr(4, 3) = 0
        Pr(4, 4) = 0
        Pr(4, 5) = 0
        Pr(4, 6) = 0

        coolant_name(5) = "スピンドル油(常圧下)"
        Tmin(5) = 300 ' K
        Tmax(5) = 400 ' K
        nu(5, 0) = +3.93353 * 10 ^ -3
        nu(5, 1) = -4.22295 * 10 ^ -5
        nu(5, 2) = +1.7076 * 10 ^ -7
        nu(5, 3) = -3.07731 * 10 ^ -10
        nu(5, 4) = +2.08333 * 10 ^ -13
        nu(5, 5) = 0
        nu(5, 6) = 0
        ramda(5, 0) = -1.29833 * 10 ^ -1
        ramda(5, 1) = +2.4752 * 10 ^ -3
        ramda(5, 2) = -7.29167 * 10 ^ -6
        ramda(5, 3) = +6.94444 * 10 ^ -9
        ramda(5, 4) = 6.77626 * 10 ^ -21
        ramda(5, 5) = 0
        ramda(5, 6) = 0
        Pr(5, 0) = 3.37856 * 10 ^ +4
        Pr(5, 1) = -3.59565 * 10 ^ +2
        Pr(5, 2) = 1.44406
        Pr(5, 3) = -2.58831 * 10 ^ -3
        Pr(5, 4) = +1.74479 * 10 ^ -6
        Pr(5, 5) = 0
        Pr(5, 6) = 0

        coolant_name(6) = "変圧器油(常圧下)" ' = TrnsMachineryOil
        Tmin(6) = 300 ' K
        Tmax(6) = 380 ' K
        nu(6, 0) = 1.41279 * 10 ^ -2
        nu(6, 1) = -1.54101 * 10 ^ -4
        nu(6, 2) = 6.32357 * 10 ^ -7
        nu(6, 3) = -1.15615 * 10 ^ -9
        nu(6, 4) = 7.94271 * 10 ^ -13
        nu(6, 5) = 0
        nu(6, 6) = 0
        ramda(6, 0) = 1.262 * 10 ^ -1
        ramda(6, 1) = 4.64286 * 10 ^ -5
        ramda(6, 2) = -1.78571 * 10 ^ -7
        ramda(6, 3) = 1.35525 * 10 ^ -20
        ramda(6, 4) = 0
        ramda(6, 5) = 0
        ramda(6, 6) = 0
        Pr(6, 0) = 1.64119 * 10 ^ +5
        Pr(6, 1) = -1.7774 * 10 ^ +3
        Pr(6, 2) = 7.24441
        Pr(6, 3) = -1.31594 * 10 ^ -2
        Pr(6, 4) = +8.98437 * 10 ^ -6
        Pr(6, 5) = 0 'skip
        Pr(6, 6) = 0 'skip

        coolant_name(7) = "重水(液体常圧下) "
        Tmin(7) = 280 ' K
        Tmax(7) = 360 ' K
        nu(7, 0) = 3.12697 * 10 ^ -5
        nu(7, 1) = -1.75902 * 10 ^ -7
        nu(7, 2) = 2.50321 * 10 ^ -10
        nu(7, 3) = 0
        nu(7, 4) = 0
        nu(7, 5) = 0
        nu(7, 6) = 0
        ramda(7, 0) = -2.93311 * 10 ^ -1
        ramda(7, 1) = 4.94564 * 10 ^ -3
        ramda(7, 2) = -6.58929 * 10 ^ -6
        ramda(7, 3) = 0
        ramda(7, 4) = 0
        ramda(7, 5) = 0
        ramda(7, 6) = 0
        Pr(7, 0) = +2.6608 * 10 ^ +2
        Pr(7, 1) = -1.50283
        Pr(7, 2) = 2.14286 * 10 ^ -3
        Pr(7, 3) = 0
        Pr(7, 4) = 0
        Pr(7, 5) = 0
        Pr(7, 6) = 0

        ' Items are added in row order 1..7, so each list entry's text equals coolant_name(i)
        ' exactly.
        For i = 1 To num_of_coolant
            CoolantName.Items.Add(coolant_name(i)) 'ドロップリストへの書き込み
        Next i
        ComboBox1.Items.Add("Re vs Nu_mean")
        ComboBox1.Text = "Re vs Nu_mean"

        CoolantName.Text = coolant_name(1) ' ドロップリストの表示について
        ' Sets a placeholder in the result box until a calculation succeeds.
        TransferC.Text = "計算中"

        MessageWindow.AppendText("お使い頂き有難うございます。" & vbNewLine)
        MessageWindow.AppendText("入力BOXは、Tabキーで移動できます。" & vbNewLine)

        ' With either demo value, a notice is appended, the inquiry and buy links are shown, the
        ' consulting link is hidden and a suffix is added to the window title. Any other value
        ' leaves those controls as designed.
        If demo_state = "vector" Or demo_state = "mysite" Then
            MessageWindow.AppendText("これは試用版です。正規版は、小数点以下3桁出力します。" & vbNewLine)
            inquiry.Visible = True
            buy.Visible = True
            free_consulting.Visible = False
            Me.Text = Me.Text & " 試用版"
        End If

        ' Each link label gets a single link that spans its whole text. The LinkClicked handlers
        ' below pass its LinkData to the shell.
        Select Case demo_state
            Case "vector"
                inquiry.Links.Add(0, inquiry.Text.Length, "http://www.calc-tools.example/feedback/kanmawari_netsudentatsu.htm?from_vector_user")
                buy.Links.Add(0, buy.Text.Length, "http://www.calc-tools.example/how-to-order/index.html?kanmawari_netsudentatsu_from_vector_user")
                free_consulting.Links.Add(0, free_consulting.Text.Length, "http://www.calc-tools.example/feedback/free_consulting.htm?kanmawari_from_vector_user")
            Case "mysite"
                inquiry.Links.Add(0, inquiry.Text.Length, "http://www.calc-tools.example/feedback/kanmawari_netsudentatsu.htm?from_mysite_user")
                buy.Links.Add(0, buy.Text.Length, "http://www.calc-tools.example/how-to-order/index.html?kanmawari_netsudentatsu_from_mysite_user")
                free_consulting.Links.Add(0, free_consulting.Text.Length, "http://www.calc-tools.example/feedback/free_consulting.htm?kanmawari_from_mysite_user")
        End Select

    End Sub

    ''' <summary>
    ''' Resets the result box so that a value computed for the previous coolant is not left on
    ''' display after the selection changes.
    ''' </summary>
    Private Sub CoolantName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoolantName.SelectedIndexChanged

        TransferC.Text = "計算中"
        flag_CoolantName = 1

    End Sub
    ''' <summary>
    ''' The inputs are validated in two stages. Stage one checks format and wall-versus-stream
    ''' order; stage two checks each temperature against the selected coolant's range. If either
    ''' stage fails, the method returns, leaving the failing boxes red and the messages in
    ''' MessageWindow.
    ''' </summary>
    Private Sub Calculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calculate.Click

        ' The flags are reset on every click so that a failure from an earlier click does not
        ' block this one.
        flag_CoolantSpeed = 1
        flag_CylinderDiameter = 1
        flag_CoolantTemp = 1
        flag_CylinderWallTemp = 1

        ' The implicit string-to-Single conversion throws on text that is not numeric, and the
        ' Catch records that. Val on the next line then re-reads the box and takes its leading
        ' number (for example "12abc" gives 12 and "abc" gives 0). Execution therefore continues,
        ' and every bad field is reported in one pass.
        Try ' 入力フォームに適切なデータが入っているかをチェックし始める
            coolant_speed = CoolantSpeed.Text
        Catch ex As Exception
            flag_CoolantSpeed = 0
            CoolantSpeed.ForeColor = Color.Red
            MessageWindow.AppendText("流速は数字のみ有効です。" & vbNewLine)
            TransferC.Text = "N/A"
        End Try ' Val関数のエラーを避けるため。
        coolant_speed = Val(CoolantSpeed.Text)

        Try ' 入力フォームに適切なデータが入っているかをチェックし始める
            ' The diameter is entered in millimetres and stored in metres, for example 20 becomes
            ' 0.02.
            cylinder_diameter = 0.001 * CSng(CylinderDiameter.Text)
        Catch ex As Exception
            flag_CylinderDiameter = 0
            CylinderDiameter.ForeColor = Color.Red
            MessageWindow.AppendText("円柱直径は数字のみ有効です。" & vbNewLine)
            TransferC.Text = "N/A"
        End Try ' Val関数のエラーを避けるため。
        cylinder_diameter = 0.001 * Val(CylinderDiameter.Text)

        Try ' 入力フォームに適切なデータが入っているかをチェックし始める
            ' Temperatures are entered in °C and stored in kelvin, for example 25 becomes 298.15.
            coolant_temp = 273.15 + CSng(CoolantTemp.Text)
        Catch ex As Exception
            flag_CoolantTemp = 0
            CoolantTemp.ForeColor = Color.Red
            MessageWindow.AppendText("主流温度は数字のみ有効です。" & vbNewLine)
            TransferC.Text = "N/A"
        End Try ' Val関数のエラーを避けるため。
        coolant_temp = 273.15 + Val(CoolantTemp.Text)

        Try ' 入力フォームに適切なデータが入っているかをチェックし始める
            cylinder_wall_temp = 273.15 + CSng(CylinderWallTemp.Text)
        Catch ex As Exception
            flag_CylinderWallTemp = 0
            CylinderWallTemp.ForeColor = Color.Red
            MessageWindow.AppendText("円柱表面温度は数字のみ有効です。" & vbNewLine)
            TransferC.Text = "N/A"
        End Try ' Val関数のエラーを避けるため。
        cylinder_wall_temp = 273.15 + Val(CylinderWallTemp.Text)
        ' The wall must be at least as hot as the stream; equal temperatures pass this check.
        If cylinder_wall_temp < coolant_temp Then
            flag_CylinderWallTemp = 0
            flag_CoolantTemp = 0
            CoolantTemp.ForeColor = Color.Red
            CylinderWallTemp.ForeColor = Color.Red
            MessageWindow.AppendText("円柱表面温度>主流温度に設定してください。" & vbNewLine)
            TransferC.Text = "N/A"
        End If

        If flag_CoolantSpeed = 0 Or flag_CylinderDiameter = 0 Or flag_CoolantTemp = 0 Or flag_CylinderWallTemp = 0 Then ' 入力フォームに適切なデータが入っているかをチェックした結果
            Return
        End If

        ' The window is cleared only once the format checks pass, so messages from a failed click
        ' stay visible until a later click gets past this point.
        MessageWindow.Clear()

        flag_CoolantSpeed = 1
        flag_CylinderDiameter = 1
        flag_CoolantTemp = 1
        flag_CylinderWallTemp = 1

        CylinderDiameter.ForeColor = Color.Black
        CoolantSpeed.ForeColor = Color.Black
        CoolantTemp.ForeColor = Color.Black
        CylinderWallTemp.ForeColor = Color.Black

        ' The selection is matched by text. If the text matches no name, none of the property
        ' fields are updated, and the values left from the previous run (zero on the first run)
        ' are used.
        Select Case CoolantName.Text
            Case coolant_name(1) ' Air
                coolant_thermal_conductivity = CoolantThermalConductivity(1)
                kinematic_visco = KinematicVisco(1)
                Pr_inf = PrInf(1)
                Pr_wall = PrWall(1)
                T_max = Tmax(1)
                T_min = Tmin(1)
            Case coolant_name(2)
                coolant_thermal_conductivity = CoolantThermalConductivity(2)
                kinematic_visco = KinematicVisco(2)
                Pr_inf = PrInf(2)
                Pr_wall = PrWall(2)
                T_max = Tmax(2)
                T_min = Tmin(2)
            Case coolant_name(3)
                coolant_thermal_conductivity = CoolantThermalConductivity(3)
                kinematic_visco = KinematicVisco(3)
                Pr_inf = PrInf(3)
                Pr_wall = PrWall(3)
                T_max = Tmax(3)
                T_min = Tmin(3)
            ' Lubricating oil is evaluated as a power law a·T^b instead of through the polynomial
            ' helpers, so only nu(4,0..1) and Pr(4,0..1) are read here. For example, at 300 K,
            ' 1.58193e34 × 300^-15.1018 ≈ 6.2e-4 m²/s.
            Case coolant_name(4)
                coolant_thermal_conductivity = CoolantThermalConductivity(4)
                kinematic_visco = nu(4, 0) * coolant_temp ^ nu(4, 1)
                Pr_inf = Pr(4, 0) * coolant_temp ^ Pr(4, 1)
                Pr_wall = Pr(4, 0) * cylinder_wall_temp ^ Pr(4, 1)
                T_max = Tmax(4)
                T_min = Tmin(4)
            Case coolant_name(5)
                coolant_thermal_conductivity = CoolantThermalConductivity(5)
                kinematic_visco = KinematicVisco(5)
                Pr_inf = PrInf(5)
                Pr_wall = PrWall(5)
                T_max = Tmax(5)
                T_min = Tmin(5)
            Case coolant_name(6)
                coolant_thermal_conductivity = CoolantThermalConductivity(6)
                kinematic_visco = KinematicVisco(6)
                Pr_inf = PrInf(6)
                Pr_wall = PrWall(6)
                T_max = Tmax(6)
                T_min = Tmin(6)
            Case coolant_name(7)
                coolant_thermal_conductivity = CoolantThermalConductivity(7)
                kinematic_visco = KinematicVisco(7)
                Pr_inf = PrInf(7)
                Pr_wall = PrWall(7)
                T_max = Tmax(7)
                T_min = Tmin(7)
        End Select

        ' Both range checks run before the return, so both messages can appear together. For
        ' example, row 2 (280–360 K) is shown as 86.85 and 6.85 °C.
        If coolant_temp < T_min Or coolant_temp > T_max Then
            CoolantTemp.ForeColor = Color.Red
            MessageWindow.AppendText("主流温度を" & vbNewLine & Format(T_max - 273.15, "0.00") & "℃以下、" & vbNewLine & Format(T_min - 273.15, "0.00") & "℃以上" & vbNewLine & _
                                     "の範囲で設定してください。" & vbNewLine & vbNewLine)
            TransferC.Text = "N/A"
            flag_CoolantTemp = 0
        End If
        If cylinder_wall_temp < T_min Or cylinder_wall_temp > T_max Then
            CylinderWallTemp.ForeColor = Color.Red
            MessageWindow.AppendText("円柱表面温度を" & vbNewLine & Format(T_max - 273.15, "0.00") & "℃以下、" & vbNewLine & Format(T_min - 273.15, "0.00") & "℃以上" & vbNewLine & _
                                     "の範囲で設定してください。" & vbNewLine & vbNewLine)
            TransferC.Text = "N/A"
            flag_CylinderWallTemp = 0
        End If

        If flag_CoolantTemp = 0 Or flag_CylinderWallTemp = 0 Then
            Return
        End If

        Dim Re As Single
        Dim C1, n As Single
        ' This is Re = u·d/ν. For example, u = 1 m/s, d = 0.02 m and ν = 1e-6 m²/s give Re =
        ' 20000, which falls in the 1000–200000 band (C1 = 0.26, n = 0.6).
        Re = coolant_speed * cylinder_diameter / kinematic_visco
        ' Cases are tested in order, so a boundary value takes the lower band: Re = 40 uses
        ' 0.75/0.4, Re = 1000 uses 0.51/0.5, and Re = 1e6 is still accepted by the 0.076/0.7 band.
        ' The last case therefore rejects only Re above 1e6.
        Select Case Re
            Case Is < 1 ' 逆にinteger型になっていない可能性あり。
                ' Assigning Text replaces the window's contents, so only this message and the Re
                ' value are shown.
                MessageWindow.Text = "Re数が入力条件を下回りました。" & vbNewLine & "流速もしくは、円柱直径を大きくして頂けますか?" & vbNewLine & vbNewLine
                CoolantSpeed.ForeColor = Color.Red
                CylinderDiameter.ForeColor = Color.Red
                TransferC.Text = "N/A"
                MessageWindow.AppendText("Re数=" & Re & vbNewLine)
                Return
            Case 1 To 40
                C1 = 0.75
                n = 0.4
            Case 40 To 1000
                C1 = 0.51
                n = 0.5
            Case 1000 To 200 * 10 ^ 3
                C1 = 0.26
                n = 0.6
            Case 200 * 10 ^ 3 To 1 * 10 ^ 6
                C1 = 0.076
                n = 0.7
            Case Is >= 1 * 10 ^ 6
                MessageWindow.Text = "Re数が入力条件を上回りました。" & vbNewLine & "流速もしくは、円柱直径を小さくして頂けますか?" & vbNewLine & vbNewLine
                CoolantSpeed.ForeColor = Color.Red
                CylinderDiameter.ForeColor = Color.Red
                TransferC.Text = "N/A"
                MessageWindow.AppendText("Re数=" & Re & vbNewLine)
                Return
        End Select
        ' Mean Nusselt number, corrected by the free-stream to wall Prandtl ratio. For example, Re
        ' = 100 (C1 = 0.51, n = 0.5) with Pr_inf = Pr_wall = 0.7 gives 0.51 × 10 × 0.7^0.37 × 1 ≈
        ' 4.47.
        Nu_mean = C1 * Re ^ n * Pr_inf ^ 0.37 * (Pr_inf / Pr_wall) ^ 0.25
        ' h = Nu·λ/d with d in metres. Continuing the example above, λ = 0.026 and d = 0.01 give h
        ' ≈ 11.6.
        h_mean = Nu_mean * coolant_thermal_conductivity / cylinder_diameter
        ' The full value is written first; in either demo state it is then replaced by one
        ' significant decimal in exponent form, prefixed by a marker.
        TransferC.Text = h_mean
        If demo_state = "vector" Or demo_state = "mysite" Then
            TransferC.Text = "約" & Format(h_mean, "0.0e+00")
        End If

        ' Only "Re vs Nu_mean" is added to ComboBox1 in Form1_Load, so the second branch runs only
        ' when the box's text is set to that exact string some other way.
        Select Case ComboBox1.Text
            Case "Re vs Nu_mean"
                MessageWindow.AppendText("Re数" & vbTab & "平均Nu数" & vbNewLine)
                MessageWindow.AppendText(Re & vbTab & Nu_mean & vbNewLine)
            Case "All Characteristics"
                MessageWindow.AppendText("Tmax = " & T_max & vbNewLine)
                MessageWindow.AppendText("Tw = " & cylinder_wall_temp & vbNewLine)
                MessageWindow.AppendText("T_inf = " & coolant_temp & vbNewLine)
                MessageWindow.AppendText("Tmin = " & T_min & vbNewLine)
                MessageWindow.AppendText("u = " & coolant_speed & vbNewLine)
                MessageWindow.AppendText("d = " & cylinder_diameter & vbNewLine)
                MessageWindow.AppendText("C1 = " & C1 & vbNewLine)
                MessageWindow.AppendText("n = " & n & vbNewLine)
                MessageWindow.AppendText("Re = " & Re & vbNewLine)
                MessageWindow.AppendText("ν = " & kinematic_visco & vbNewLine)
                MessageWindow.AppendText("Pr_inf = " & Pr_inf & vbNewLine)
                MessageWindow.AppendText("Pr_wall = " & Pr_wall & vbNewLine)
                MessageWindow.AppendText("Nu_mean = " & Nu_mean & vbNewLine)
                MessageWindow.AppendText("h_mean = " & h_mean & vbNewLine)
                MessageWindow.AppendText("λ = " & coolant_thermal_conductivity & vbNewLine & vbNewLine)
        End Select

    End Sub

    ''' <summary>
    ''' Evaluates the sixth-degree conductivity polynomial at the free-stream temperature field, not
    ''' at a parameter. coolant_temp must be set before the call, and i must be 1..7 for the
    ''' coefficients to be filled.
    ''' </summary>
    Private Function CoolantThermalConductivity(ByVal i As Integer) As Single
        CoolantThermalConductivity = ramda(i, 0) + ramda(i, 1) * coolant_temp + ramda(i, 2) * coolant_temp ^ 2 + ramda(i, 3) * coolant_temp ^ 3 + ramda(i, 4) * coolant_temp ^ 4 + ramda(i, 5) * coolant_temp ^ 5 + ramda(i, 6) * coolant_temp ^ 6
    End Function

    ''' <summary>
    ''' Same polynomial form as the conductivity helper, evaluated at the free-stream temperature to
    ''' give kinematic viscosity in m²/s.
    ''' </summary>
    Private Function KinematicVisco(ByVal i As Integer) As Single
        KinematicVisco = nu(i, 0) + nu(i, 1) * coolant_temp + nu(i, 2) * coolant_temp ^ 2 + nu(i, 3) * coolant_temp ^ 3 + nu(i, 4) * coolant_temp ^ 4 + nu(i, 5) * coolant_temp ^ 5 + nu(i, 6) * coolant_temp ^ 6
    End Function

    ''' <summary>
    ''' Prandtl number at the free-stream temperature, from the same coefficients that PrWall uses.
    ''' </summary>
    Private Function PrInf(ByVal i As Integer) As Single
        PrInf = Pr(i, 0) + Pr(i, 1) * coolant_temp + Pr(i, 2) * coolant_temp ^ 2 + Pr(i, 3) * coolant_temp ^ 3 + Pr(i, 4) * coolant_temp ^ 4 + Pr(i, 5) * coolant_temp ^ 5 + Pr(i, 6) * coolant_temp ^ 6
    End Function

    ''' <summary>
    ''' Prandtl number at the wall temperature. Only the evaluation point differs from PrInf, which
    ''' gives the Pr_inf/Pr_wall ratio used in the Nusselt correction.
    ''' </summary>
    Private Function PrWall(ByVal i As Integer) As Single
        PrWall = Pr(i, 0) + Pr(i, 1) * cylinder_wall_temp + Pr(i, 2) * cylinder_wall_temp ^ 2 + Pr(i, 3) * cylinder_wall_temp ^ 3 + Pr(i, 4) * cylinder_wall_temp ^ 4 + Pr(i, 5) * cylinder_wall_temp ^ 5 + Pr(i, 6) * cylinder_wall_temp ^ 6
    End Function

    ''' <summary>
    ''' Speed and diameter are cleared together because a Reynolds-number failure marks both boxes
    ''' red.
    ''' </summary>
    Private Sub CoolantSpeed_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoolantSpeed.GotFocus
        CylinderDiameter.ForeColor = Color.Black
        CoolantSpeed.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Only this box is cleared; if the wall box was marked red in the same check, it keeps its red
    ''' colour until it gets focus itself.
    ''' </summary>
    Private Sub CoolantTemp_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoolantTemp.GotFocus
        CoolantTemp.ForeColor = Color.Black
    End Sub
    Private Sub CylinderDiameter_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CylinderDiameter.GotFocus
        CylinderDiameter.ForeColor = Color.Black
        CoolantSpeed.ForeColor = Color.Black
    End Sub
    Private Sub CylinderWallTemp_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CylinderWallTemp.GotFocus
        CylinderWallTemp.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' LinkData is the string added in Form1_Load; Process.Start hands it to the shell, which opens
    ''' it with the default handler.
    ''' </summary>
    Private Sub inquiry_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles inquiry.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub
    Private Sub buy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles buy.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub
    Private Sub free_consulting_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles free_consulting.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub

End Class
