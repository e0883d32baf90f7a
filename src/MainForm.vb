''' <summary>
''' Windows form that estimates a temperature of a spherical head model from an air temperature in
''' °F and an air speed in mph typed by the user. It takes the thermal conductivity of the tissue
''' layer from the checked radio button and then runs three fixed-point iterations in order: free
''' convection, forced convection (also combined free and forced when the flow falls in the mixed
''' regime), and forced convection through an extra beanie layer. Each iteration re-reads air
''' properties from AirProps.Air, both at the latest temperature guess and at ambient. Results go to
''' text boxes in °F. The Calculate button and the tissue radio buttons each rerun the whole
''' calculation.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' Thermal conductivities in SI units. One of the first four becomes k_x for the tissue shell,
    ''' and k_beanie is used only for the beanie shell.
    ''' </summary>
    Private Const k_water As Double = 0.6264
    Private Const k_blubber As Double = 0.19
    Private Const k_skin As Double = 0.209
    Private Const k_brain As Double = 0.502
    Private Const k_beanie As Double = 0.03


    ''' <summary>
    ''' Returning early lets the key through. Any other key has its KeyPress suppressed and sounds a
    ''' beep, so the box only receives digits, a decimal point and editing or navigation keys.
    ''' </summary>
    Private Sub AirSpeedTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AirSpeedTextBox.KeyDown
        Dim keyCode As Keys = e.KeyCode
        'Only allow numbers, arrow keys, back space/delete keys, decimal point, tab key
        If keyCode >= Keys.D0 AndAlso keyCode <= Keys.D9 Then Return
        If keyCode = Keys.Back OrElse keyCode = Keys.Clear OrElse keyCode = Keys.Delete Then Return
        If keyCode = Keys.Left OrElse keyCode = Keys.Right OrElse keyCode = Keys.Up OrElse keyCode = Keys.Down OrElse keyCode = Keys.Tab Then Return
        If keyCode = Keys.NumPad0 OrElse keyCode = Keys.NumPad1 OrElse keyCode = Keys.NumPad2 OrElse keyCode = Keys.NumPad3 OrElse keyCode = Keys.NumPad4 OrElse _
           keyCode = Keys.NumPad5 OrElse keyCode = Keys.NumPad6 OrElse keyCode = Keys.NumPad7 OrElse keyCode = Keys.NumPad8 OrElse keyCode = Keys.NumPad9 OrElse _
           keyCode = Keys.Decimal OrElse keyCode = Keys.OemPeriod Then Return
        'Catch all - this will supress keys that are not defined above
        e.SuppressKeyPress = True
        Beep()
    End Sub

    ''' <summary>
    ''' Same filter as the speed box, with the minus keys also allowed so that below-zero air
    ''' temperatures can be typed.
    ''' </summary>
    Private Sub AirTempTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AirTempTextBox.KeyDown
        Dim keyCode As Keys = e.KeyCode
        'Only allow numbers, arrow keys, back space/delete keys, decimal point, tab key
        If keyCode >= Keys.D0 AndAlso keyCode <= Keys.D9 Then Return
        If keyCode = Keys.Back OrElse keyCode = Keys.Clear OrElse keyCode = Keys.Delete Then Return
        If keyCode = Keys.Left OrElse keyCode = Keys.Right OrElse keyCode = Keys.Up OrElse keyCode = Keys.Down OrElse keyCode = Keys.Tab Then Return
        If keyCode = Keys.NumPad0 OrElse keyCode = Keys.NumPad1 OrElse keyCode = Keys.NumPad2 OrElse keyCode = Keys.NumPad3 OrElse keyCode = Keys.NumPad4 OrElse _
           keyCode = Keys.NumPad5 OrElse keyCode = Keys.NumPad6 OrElse keyCode = Keys.NumPad7 OrElse keyCode = Keys.NumPad8 OrElse keyCode = Keys.NumPad9 OrElse _
           keyCode = Keys.Decimal OrElse keyCode = Keys.OemPeriod Then Return
        'Negative temperature
        If keyCode = Keys.Subtract OrElse keyCode = Keys.OemMinus Then Return
        'Catch all - this will supress keys that are not defined above
        e.SuppressKeyPress = True
        Beep()
    End Sub

    Private Sub CalculateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateButton.Click
        calculate()
    End Sub

    ''' <summary>
    ''' Reads and converts the inputs, then solves the three cases one after another. It writes each
    ''' result as soon as its loop ends, so an exception in a later loop leaves the earlier boxes
    ''' already updated.
    ''' </summary>
    Private Sub calculate()
        Dim iter, max_iter As Integer

        Dim T_in, k_x, V_in, D, dr, T_core As Double
        Dim T_F1, T_F2, T_F3, T_FC, T_F_last As Double
        Dim Ra, Nu_free, h_c1, R_cond, R_convf, q_free As Double
        Dim Re, Nu_f, h_c2, Gr, q_forced As Double
        Dim Re_b, Nu_beanie, h_cbeanie, R_beanie, q_beanie As Double
        Dim rho_s1, cp_s1, mu_s1, nu_s1, k_s1, alpha_s1, Pr_s1, beta_s1 As Double
        Dim rho_inf1, cp_inf1, mu_inf1, nu_inf1, k_inf1, alpha_inf1, Pr_inf1, beta_inf1 As Double
        Dim rho_s2, cp_s2, mu_s2, nu_s2, k_s2, alpha_s2, Pr_s2, beta_s2 As Double
        Dim rho_inf2, cp_inf2, mu_inf2, nu_inf2, k_inf2, alpha_inf2, Pr_inf2, beta_inf2 As Double
        Dim rho_s3, cp_s3, mu_s3, nu_s3, k_s3, alpha_s3, Pr_s3, beta_s3 As Double
        Dim rho_inf3, cp_inf3, mu_inf3, nu_inf3, k_inf3, alpha_inf3, Pr_inf3, beta_inf3 As Double

        ' 300 K differs from the initial T_F_last of 0 by more than 1, so each loop runs at least
        ' once. T_FC stays 0 unless the mixed-regime branch runs, and that 0 is later read as
        ' "N/A".
        T_F2 = 300 'initial guesses for the iteration
        T_F3 = 300
        T_F1 = 300
        T_FC = 0
        max_iter = 25

        ' With either box blank, or holding text such as "-" or "." that passes the key filter but is
        ' no number, the outputs keep their previous values.
        If Not (Double.TryParse(AirTempTextBox.Text, T_in) And Double.TryParse(AirSpeedTextBox.Text, V_in)) Then
            Return
        End If
        ' Uses 273 rather than 273.15, matching toFahrenheit, so converting a value there and back
        ' returns the same number.
        T_in = toKelvin(T_in) 'T temp are in kelvin

        V_in = MilesPerHourToMeterPerSecond(V_in)


        ' If no radio is checked, k_x stays 0. R_cond then becomes +Infinity, q becomes 0, and
        ' each loop reports the ambient temperature.
        If WaterRadio.Checked = True Then
            k_x = k_water
        ElseIf SkinRadio.Checked = True Then
            k_x = k_skin
        ElseIf BrainRadio.Checked = True Then
            k_x = k_brain
        ElseIf BlubberRadio.Checked = True Then
            k_x = k_blubber
        End If

        ' dr is the shell thickness, T_core is the fixed inner temperature in kelvin, and D is the
        ' sphere diameter in meters.
        dr = 0.00635 '0.25 in, in meters
        T_core = 309
        D = 0.178

        '1 - Free Convection

        iter = 0
        T_F_last = 0
        ' Stops once the guess changes by 1 K or less, or after 25 passes. Hitting the cap leaves
        ' the latest unconverged value in place.
        Do While Math.Abs(T_F_last - T_F1) > 1 And iter < max_iter
            T_F_last = T_F1
            AirProps.Air(T_F_last, rho_s1, cp_s1, mu_s1, nu_s1, k_s1, alpha_s1, Pr_s1, beta_s1)
            AirProps.Air(T_in, rho_inf1, cp_inf1, mu_inf1, nu_inf1, k_inf1, alpha_inf1, Pr_inf1, beta_inf1)

            ' Rayleigh number with the expansion coefficient taken as 1/T_in, which holds for an
            ' ideal gas. The absolute value keeps the quarter power real when the air is warmer
            ' than the surface.
            Ra = 9.81 / T_in * Math.Abs(T_in - T_F_last) * D ^ 3 / (nu_inf1 * alpha_inf1)
            Nu_free = 2 + 0.589 * Ra ^ (1 / 4) / (1 + (0.469 / Pr_inf1) ^ (9 / 16)) ^ (4 / 9)
            h_c1 = Nu_free * k_inf1 / D

            ' Conduction resistance of a spherical shell, (1/r_in - 1/r_out)/(4πk). For water:
            ' (1/0.08265 - 1/0.089)/(4π·0.6264) ≈ 0.863/7.872 ≈ 0.110 K/W.
            R_cond = (1 / (D / 2 - dr) - 1 / (D / 2)) / (4 * Math.PI * k_x)
            ' Surface area 4π(D/2)² = πD² ≈ 0.0995 m².
            R_convf = 1 / (h_c1 * 4 * Math.PI * D ^ 2 / 4)

            ' Conduction and convection act as resistances in series. The surface sits above
            ' ambient by the drop across the convective resistance.
            q_free = (T_core - T_in) / (R_cond + R_convf)
            T_F1 = T_in + q_free * R_convf
            Console.WriteLine("Free Iteration " + iter.ToString + ": T_solved = " + T_F1.ToString)
            iter = iter + 1
        Loop
        ' The Double is turned into text by implicit conversion.
        FreeConvectionTextBox.Text = Math.Round(toFahrenheit(T_F1), 1)
        '2 - Forced Convection

        iter = 0
        T_F_last = 0
        Do While Math.Abs(T_F_last - T_F2) > 1 And iter < max_iter
            T_F_last = T_F2
            AirProps.Air(T_F_last, rho_s2, cp_s2, mu_s2, nu_s2, k_s2, alpha_s2, Pr_s2, beta_s2)
            AirProps.Air(T_in, rho_inf2, cp_inf2, mu_inf2, nu_inf2, k_inf2, alpha_inf2, Pr_inf2, beta_inf2)

            ' With zero speed, Re is 0 and Nu_f reduces to 2, which is pure conduction to still
            ' air.
            Re = V_in * D / nu_inf2
            ' The viscosity ratio uses surface viscosity at the previous guess, which is why the
            ' loop must re-evaluate the properties on each pass.
            Nu_f = 2 + (0.4 * (Re ^ (1 / 2)) + 0.06 * (Re ^ 0.666)) * (Pr_inf2 ^ (2 / 5)) * (mu_inf2 / mu_s2) ^ (1 / 4)

            h_c2 = Nu_f * k_inf2 / D
            R_cond = (1 / (D / 2 - dr) - 1 / (D / 2)) / (4 * Math.PI * k_x)
            R_convf = 1 / (h_c2 * 4 * Math.PI * D ^ 2 / 4)

            q_forced = (T_core - T_in) / (R_cond + R_convf)
            T_F2 = T_in + q_forced * R_convf
            ' Reuses Ra from the last free-convection pass, so this loop depends on the free loop
            ' having run first.
            Gr = Ra / Pr_inf2
            ' Mixed regime when Gr/Re² lies between 0.1 and 10. At zero speed the ratio is
            ' infinite or NaN, so the branch is skipped.
            If Math.Abs(Gr / Re ^ 2) < 10 And Math.Abs(Gr / Re ^ 2) > 0.1 Then
                ' Fourth-root sum of the forced and free Nusselt numbers. For example, Nu_f = 20
                ' and Nu_free = 15 combine to about 21.6.
                Nu_f = (Nu_f ^ 4 + Nu_free ^ 4) ^ (1 / 4)
                h_c2 = Nu_f * k_inf2 / D
                R_convf = 1 / (h_c2 * 4 * Math.PI * D ^ 2 / 4)
                q_forced = (T_core - T_in) / (R_cond + R_convf)
                T_FC = T_in + q_forced * R_convf
            End If
            Console.WriteLine("Forced Iteration " + iter.ToString + ": T_solved = " + T_F2.ToString + vbLf)
            iter = iter + 1
        Loop
        ForcedConvectionTextBox.Text = Math.Round(toFahrenheit(T_F2), 1)
        ' T_FC holds the value from the last pass that entered the mixed branch, even if a later
        ' pass did not.
        If Not (T_FC = 0) Then
            CombinedFreeForcedTextBox.Text = Math.Round(toFahrenheit(T_FC), 1)
        Else
            CombinedFreeForcedTextBox.Text = "N/A"
        End If

        iter = 0
        T_F_last = 0
        '3 - Forced Convection with Beanie

        Do While Math.Abs(T_F_last - T_F3) > 1 And iter < max_iter
            T_F_last = T_F3
            AirProps.Air(T_F_last, rho_s3, cp_s3, mu_s3, nu_s3, k_s3, alpha_s3, Pr_s3, beta_s3)
            AirProps.Air(T_in, rho_inf3, cp_inf3, mu_inf3, nu_inf3, k_inf3, alpha_inf3, Pr_inf3, beta_inf3)

            Re_b = V_in * D / nu_inf3
            Nu_beanie = 2 + (0.4 * (Re_b ^ (1 / 2)) + 0.06 * (Re_b ^ 0.666)) * (Pr_inf3 ^ (2 / 5)) * (mu_inf3 / mu_s3) ^ (1 / 4)

            h_cbeanie = Nu_beanie * k_inf3 / D
            R_cond = (1 / (D / 2 - dr) - 1 / (D / 2)) / (4 * Math.PI * k_x)
            ' Beanie shell from D/2 outward by dr: (1/0.089 - 1/0.09535)/(4π·0.03) ≈ 0.748/0.377 ≈
            ' 1.98 K/W. This is far larger than the tissue shell.
            R_beanie = (1 / (D / 2) - 1 / (D / 2 + dr)) / (4 * Math.PI * k_beanie)
            R_convf = 1 / (h_cbeanie * 4 * Math.PI * D ^ 2 / 4)

            q_beanie = (T_core - T_in) / (R_cond + R_convf + R_beanie)
            ' Subtracts only the tissue-shell drop from the core temperature, so this value is the
            ' temperature where the tissue meets the beanie, not the outer surface.
            T_F3 = T_core - q_beanie * R_cond
            Console.WriteLine("Beanie Iteration " + iter.ToString + ": T_solved = " + T_F3.ToString + vbLf)
            iter = iter + 1
        Loop
        BeanieTextBox.Text = Math.Round(toFahrenheit(T_F3), 1)

    End Sub

    Function toFahrenheit(ByVal kelvin As Double) As Double
        ' Inverse of toKelvin, using the same 273 offset.
        Return 1.8 * (kelvin - 273) + 32
    End Function

    Function toKelvin(ByVal fahrenheit As Double) As Double
        Return 5 / 9 * (fahrenheit - 32) + 273
    End Function

    Function MilesPerHourToMeterPerSecond(ByVal mph As Double) As Double
        Return mph * 0.44704 ' mph * 0.44704 m/s/1mph = m/s
    End Function

    ''' <summary>
    ''' Each tissue selection reruns the calculation so the outputs follow the chosen conductivity.
    ''' </summary>
    Private Sub BlubberRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlubberRadio.Click
        calculate()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so nothing in this class attaches it to an event.
    ''' </summary>
    Private Sub BoneRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        calculate()
    End Sub

    Private Sub BrainRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrainRadio.Click
        calculate()
    End Sub

    Private Sub SkinRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SkinRadio.Click
        calculate()
    End Sub

    Private Sub WaterRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WaterRadio.Click
        calculate()
    End Sub

End Class
