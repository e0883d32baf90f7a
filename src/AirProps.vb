''' <summary>
''' Computes properties of air at a temperature T by linear interpolation in a hard-coded table held
''' inside the single procedure Air. A chain of If blocks, from the hottest row down, narrows a pair
''' of bracketing rows to the pair around T. Each property is then interpolated between those two
''' rows, rounded, and scaled to SI units. All results go back through ByRef arguments, together
''' with a value B near 1/T. The module keeps no state between calls, so calls may come in any
''' order.
''' </summary>
Module AirProps

#Region " Calculation of Air Material Properties"
#Region " Air Proprieties Tabale"
    ' Air properties is retrived from Appendix Book:
    ' 
    '    Incropera, Frank P. , 2007
    '    " Fundamentals of Heat and Mass Transfer", By John Wiley & Sons, Inc
    '    6 edition , page 930
    '
    '    (T   )    (rho   )     (cp  )     (mu    )     (nu   )   (k   )      (a     )     (Pr  )
    '                           -------    *10^-7     *10^-8
    '     K        kg /m^3      J/kg*k     kg /m*s     m ^2/s    W/m*k         m^2/s

    '     100     3.6010        1.032       7.57         2.00     9.34         2.54          0.786
    '     150     2.3364        1.008       11.17        4.426     13.8         5.84          0.758
    '     200     1.7458        1.007       13.27        7.590     18.1         10.3          0.737
    '     250     1.3947        1.006       15.27        11.44     22.3         15.9          0.720
    '     300     1.1614        1.007       18.46        15.89     26.3         22.5          0.707
    '     350     0.9950        1.009       20.87        20.92     30.0         29.9          0.700
    '     400     0.8711        1.014       23.73        26.41     33.8         38.3          0.690
    '     450     0.774         1.021       26.59        32.39     37.3         47.2          0.686
    '     500     0.6964        1.030       29.25        38.79     40.7         56.7          0.684
    '     550     0.6329        1.040       31.46        45.57     43.9         66.7          0.683
    '     600     0.5804        1.051       33.60        52.69     46.9         76.9          0.685
    '     650     0.5356        1.063       35.75        60.21     49.7         87.3          0.690
    '     700     0.4975        1.075       37.79        68.1      52.4         98.0          0.695
    '     750     0.4643        1.087       39.75        76.37     54.9         109.0         0.702
    '     800     0.4354        1.099       41.64        84.93     57.3         120.0         0.709
    '     850     0.4097        1.110       43.35        93.8      59.6         131.0         0.716
    '     900     0.3868        1.121       45.47        102.9     62.0         143.0         0.720
    '     950     0.3666        1.131       47.09        112.2     64.3         155.0         0.723
    '     1000    0.3482        1.141       48.71        121.9     66.7         168.0         0.726
    '     1100    0.3166        1.159       51.71        141.8     71.5         195.0         0.728
    '     1200    0.2902        1.175       54.69        162.9     76.3         224.0         0.728
    '     1300    0.2679        1.189       57.53        185.1     82.0         238.0         0.719
    '     1400    0.2488        1.207       59.29        213       91.0         303.0         0.703
    '     1500    0.2322        1.23        60.15        240       100.0        420.0         0.685
    '     1600    0.2177        1.25        62.53        268       106.0        390.0         0.688
    '     1700    0.2049        1.265       62.98        298       113.0        435.0         0.685
    '     1800    0.1935        1.29        63.51        329       120.0        482.0         0.683
    '     1900    0.1833        1.3         65.09        362       128.0        534.0         0.677
    '     2000    0.1741        1.319       66.3         396       137.0        589.0         0.672
    '     2100    0.1658        1.372       70.5         431       147.0        646.0         0.667
    '     2200    0.1582        1.417       74.14        468       160.0        714.0         0.655
    '     2300    0.1513        1.478       78.08        506       175.0        783.0         0.647
    '     2400    0.1448        1.558       82.83        547       196.0        869.0         0.630
    '     2500    0.1389        1.665       81.81        589       222.0        960.0         0.613
    '
    '
#End Region

    ''' <summary>
    ''' T is in kelvin, matching the table rows. Every argument but T is output only, and whatever
    ''' the caller passes in is overwritten. Each output is interpolated on a straight line between
    ''' a row at T1 and a row at T2, rounded to a fixed number of places, then multiplied into SI
    ''' units. Outside 100 to 3000 K the end pair's line is extended, so an out-of-range T still
    ''' returns numbers rather than raising an error.
    ''' </summary>
    Public Sub Air(ByVal T As Double, _
                   ByRef rho As Double, _
                   ByRef cp As Double, _
                   ByRef mu As Double, _
                   ByRef nu As Double, _
                   ByRef k As Double, _
                   ByRef a As Double, _
                   ByRef Pr As Double, _
                   ByRef B As Double)


        ' Row 1 holds the values at T1, the upper end of the bracket, and row 2 those at T2, the
        ' lower end. The values are kept in the scaled units that the rounding below works in, not
        ' in SI units.
        Dim rho1, cp1, mu1, nu1, k1, a1, Pr1 As Double
        Dim rho2, cp2, mu2, nu2, k2, a2, Pr2 As Double
        ' After the chain of blocks, any T with 100 < T <= 3000 ends with T2 < T <= T1. T1 - T2 is
        ' always 500, 100 or 50, never zero, so the divisions below cannot divide by zero.
        Dim T1, T2 As Double

        ' This starting 3000/2500 pair is the bracket that stays when T is above 2500, because
        ' then no block below runs. It also stays for a NaN T, since every comparison with NaN is
        ' false, and then all outputs come out NaN. Example at T = 2750: rho = 0.1135 - 250 *
        ' (0.1135 - 0.1389) / 500 = 0.1262.
        rho1 = 0.1135 : rho2 = 0.1389 : T1 = 3000 : T2 = 2500
        cp1 = 2.726 : cp2 = 1.665
        mu1 = 955 : mu2 = 818
        nu1 = 841 : nu2 = 589
        k1 = 486 : k2 = 222
        a1 = 1570 : a2 = 960
        Pr1 = 0.536 : Pr2 = 0.613
        ' Each block copies the current lower row into the upper slot and loads the next lower
        ' table row. The blocks must therefore stay in descending order and stay separate Ifs, not
        ' ElseIf: every block whose threshold is at or above T runs in turn, and the last one to
        ' run leaves the bracket around T. Example at T = 310: the blocks from 2500 down through
        ' 350 run, ending with T1 = 350 and T2 = 300. At a breakpoint such as T = 2500, T equals
        ' T1 and the row's values come back exactly.
        If T <= 2500 Then
            rho1 = rho2 : rho2 = 0.1448 : T1 = T2 : T2 = 2400
            cp1 = cp2 : cp2 = 1.558
            mu1 = mu2 : mu2 = 792
            nu1 = nu2 : nu2 = 547
            k1 = k2 : k2 = 196
            a1 = a2 : a2 = 869
            Pr1 = Pr2 : Pr2 = 0.63
        End If
        If T <= 2400 Then
            rho1 = rho2 : rho2 = 0.1513 : T1 = T2 : T2 = 2300
            cp1 = cp2 : cp2 = 1.478
            mu1 = mu2 : mu2 = 766
            nu1 = nu2 : nu2 = 506
            k1 = k2 : k2 = 175
            a1 = a2 : a2 = 783
            Pr1 = Pr2 : Pr2 = 0.647
        End If
        If T <= 2300 Then
            rho1 = rho2 : rho2 = 0.1582 : T1 = T2 : T2 = 2200
            cp1 = cp2 : cp2 = 1.417
            mu1 = mu2 : mu2 = 740
            nu1 = nu2 : nu2 = 468
            k1 = k2 : k2 = 160
            a1 = a2 : a2 = 714
            Pr1 = Pr2 : Pr2 = 0.655
        End If
        If T <= 2200 Then
            rho1 = rho2 : rho2 = 0.1658 : T1 = T2 : T2 = 2100
            cp1 = cp2 : cp2 = 1.372
            mu1 = mu2 : mu2 = 715
            nu1 = nu2 : nu2 = 431
            k1 = k2 : k2 = 147
            a1 = a2 : a2 = 646
            Pr1 = Pr2 : Pr2 = 0.667
        End If
        If T <= 2100 Then
            rho1 = rho2 : rho2 = 0.1741 : T1 = T2 : T2 = 2000
            cp1 = cp2 : cp2 = 1.337
            mu1 = mu2 : mu2 = 689
            nu1 = nu2 : nu2 = 396
            k1 = k2 : k2 = 137
            a1 = a2 : a2 = 589
            Pr1 = Pr2 : Pr2 = 0.672
        End If
        If T <= 2000 Then
            rho1 = rho2 : rho2 = 0.1833 : T1 = T2 : T2 = 1900
            cp1 = cp2 : cp2 = 1.307
            mu1 = mu2 : mu2 = 663
            nu1 = nu2 : nu2 = 362
            k1 = k2 : k2 = 128
            a1 = a2 : a2 = 534
            Pr1 = Pr2 : Pr2 = 0.677
        End If
        If T <= 1900 Then
            rho1 = rho2 : rho2 = 0.1935 : T1 = T2 : T2 = 1800
            cp1 = cp2 : cp2 = 1.286
            mu1 = mu2 : mu2 = 637
            nu1 = nu2 : nu2 = 329
            k1 = k2 : k2 = 120
            a1 = a2 : a2 = 482
            Pr1 = Pr2 : Pr2 = 0.683
        End If
        If T <= 1800 Then
            rho1 = rho2 : rho2 = 0.2049 : T1 = T2 : T2 = 1700
            cp1 = cp2 : cp2 = 1.267
            mu1 = mu2 : mu2 = 611
            nu1 = nu2 : nu2 = 298
            k1 = k2 : k2 = 113
            a1 = a2 : a2 = 435
            Pr1 = Pr2 : Pr2 = 0.685
        End If
        If T <= 1700 Then
            rho1 = rho2 : rho2 = 0.2177 : T1 = T2 : T2 = 1600
            cp1 = cp2 : cp2 = 1.248
            mu1 = mu2 : mu2 = 584
            nu1 = nu2 : nu2 = 268
            k1 = k2 : k2 = 106
            a1 = a2 : a2 = 390
            Pr1 = Pr2 : Pr2 = 0.688
        End If
        If T <= 1600 Then
            rho1 = rho2 : rho2 = 0.2322 : T1 = T2 : T2 = 1500
            cp1 = cp2 : cp2 = 1.23
            mu1 = mu2 : mu2 = 557
            nu1 = nu2 : nu2 = 240
            k1 = k2 : k2 = 100
            a1 = a2 : a2 = 350
            Pr1 = Pr2 : Pr2 = 0.685
        End If
        If T <= 1500 Then
            rho1 = rho2 : rho2 = 0.2488 : T1 = T2 : T2 = 1400
            cp1 = cp2 : cp2 = 1.207
            mu1 = mu2 : mu2 = 530
            nu1 = nu2 : nu2 = 213
            k1 = k2 : k2 = 91
            a1 = a2 : a2 = 303
            Pr1 = Pr2 : Pr2 = 0.703
        End If
        If T <= 1400 Then
            rho1 = rho2 : rho2 = 0.2679 : T1 = T2 : T2 = 1300
            cp1 = cp2 : cp2 = 1.189
            mu1 = mu2 : mu2 = 496
            nu1 = nu2 : nu2 = 185.1
            k1 = k2 : k2 = 82
            a1 = a2 : a2 = 238
            Pr1 = Pr2 : Pr2 = 0.719
        End If
        If T <= 1300 Then
            rho1 = rho2 : rho2 = 0.2902 : T1 = T2 : T2 = 1200
            cp1 = cp2 : cp2 = 1.175
            mu1 = mu2 : mu2 = 473
            nu1 = nu2 : nu2 = 162.9
            k1 = k2 : k2 = 76.3
            a1 = a2 : a2 = 224
            Pr1 = Pr2 : Pr2 = 0.728
        End If
        If T <= 1200 Then
            rho1 = rho2 : rho2 = 0.3166 : T1 = T2 : T2 = 1100
            cp1 = cp2 : cp2 = 1.159
            mu1 = mu2 : mu2 = 449
            nu1 = nu2 : nu2 = 141.8
            k1 = k2 : k2 = 71.5
            a1 = a2 : a2 = 195
            Pr1 = Pr2 : Pr2 = 0.728
        End If
        If T <= 1100 Then
            rho1 = rho2 : rho2 = 0.3482 : T1 = T2 : T2 = 1000
            cp1 = cp2 : cp2 = 1.141
            mu1 = mu2 : mu2 = 424.4
            nu1 = nu2 : nu2 = 121.9
            k1 = k2 : k2 = 66.7
            a1 = a2 : a2 = 168
            Pr1 = Pr2 : Pr2 = 0.726
        End If
        ' From this block down the rows are 50 K apart instead of 100 K, so T1 - T2 halves. The
        ' formulas below work for either spacing without change.
        If T <= 1000 Then
            rho1 = rho2 : rho2 = 0.3666 : T1 = T2 : T2 = 950
            cp1 = cp2 : cp2 = 1.131
            mu1 = mu2 : mu2 = 411.3
            nu1 = nu2 : nu2 = 112.2
            k1 = k2 : k2 = 64.3
            a1 = a2 : a2 = 155
            Pr1 = Pr2 : Pr2 = 0.723
        End If
        If T <= 950 Then
            rho1 = rho2 : rho2 = 0.3868 : T1 = T2 : T2 = 900
            cp1 = cp2 : cp2 = 1.121
            mu1 = mu2 : mu2 = 398.1
            nu1 = nu2 : nu2 = 102.9
            k1 = k2 : k2 = 62
            a1 = a2 : a2 = 143
            Pr1 = Pr2 : Pr2 = 0.72
        End If
        If T <= 900 Then
            rho1 = rho2 : rho2 = 0.4097 : T1 = T2 : T2 = 850
            cp1 = cp2 : cp2 = 1.11
            mu1 = mu2 : mu2 = 384.3
            nu1 = nu2 : nu2 = 93.8
            k1 = k2 : k2 = 59.6
            a1 = a2 : a2 = 131
            Pr1 = Pr2 : Pr2 = 0.716
        End If
        If T <= 850 Then
            rho1 = rho2 : rho2 = 0.4354 : T1 = T2 : T2 = 800
            cp1 = cp2 : cp2 = 1.099
            mu1 = mu2 : mu2 = 369.8
            nu1 = nu2 : nu2 = 84.93
            k1 = k2 : k2 = 57.3
            a1 = a2 : a2 = 120
            Pr1 = Pr2 : Pr2 = 0.709
        End If
        If T <= 800 Then
            rho1 = rho2 : rho2 = 0.4643 : T1 = T2 : T2 = 750
            cp1 = cp2 : cp2 = 1.087
            mu1 = mu2 : mu2 = 354.6
            nu1 = nu2 : nu2 = 76.37
            k1 = k2 : k2 = 54.9
            a1 = a2 : a2 = 109
            Pr1 = Pr2 : Pr2 = 0.702
        End If
        If T <= 750 Then
            rho1 = rho2 : rho2 = 0.4975 : T1 = T2 : T2 = 700
            cp1 = cp2 : cp2 = 1.075
            mu1 = mu2 : mu2 = 338.8
            nu1 = nu2 : nu2 = 68.1
            k1 = k2 : k2 = 52.4
            a1 = a2 : a2 = 98
            Pr1 = Pr2 : Pr2 = 0.695
        End If
        If T <= 700 Then
            rho1 = rho2 : rho2 = 0.5356 : T1 = T2 : T2 = 650
            cp1 = cp2 : cp2 = 1.063
            mu1 = mu2 : mu2 = 322.5
            nu1 = nu2 : nu2 = 60.21
            k1 = k2 : k2 = 49.7
            a1 = a2 : a2 = 87.3
            Pr1 = Pr2 : Pr2 = 0.69
        End If
        If T <= 650 Then
            rho1 = rho2 : rho2 = 0.5804 : T1 = T2 : T2 = 600
            cp1 = cp2 : cp2 = 1.051
            mu1 = mu2 : mu2 = 305.8
            nu1 = nu2 : nu2 = 52.69
            k1 = k2 : k2 = 46.9
            a1 = a2 : a2 = 76.9
            Pr1 = Pr2 : Pr2 = 0.685
        End If
        If T <= 600 Then
            rho1 = rho2 : rho2 = 0.6329 : T1 = T2 : T2 = 550
            cp1 = cp2 : cp2 = 1.04
            mu1 = mu2 : mu2 = 288.4
            nu1 = nu2 : nu2 = 45.57
            k1 = k2 : k2 = 43.9
            a1 = a2 : a2 = 66.7
            Pr1 = Pr2 : Pr2 = 0.683
        End If
        If T <= 550 Then
            rho1 = rho2 : rho2 = 0.6964 : T1 = T2 : T2 = 500
            cp1 = cp2 : cp2 = 1.03
            mu1 = mu2 : mu2 = 270.1
            nu1 = nu2 : nu2 = 38.79
            k1 = k2 : k2 = 40.7
            a1 = a2 : a2 = 56.7
            Pr1 = Pr2 : Pr2 = 0.684
        End If
        If T <= 500 Then
            rho1 = rho2 : rho2 = 0.774 : T1 = T2 : T2 = 450
            cp1 = cp2 : cp2 = 1.021
            mu1 = mu2 : mu2 = 250.7
            nu1 = nu2 : nu2 = 32.39
            k1 = k2 : k2 = 37.3
            a1 = a2 : a2 = 47.2
            Pr1 = Pr2 : Pr2 = 0.686
        End If
        If T <= 450 Then
            rho1 = rho2 : rho2 = 0.8711 : T1 = T2 : T2 = 400
            cp1 = cp2 : cp2 = 1.014
            mu1 = mu2 : mu2 = 230.1
            nu1 = nu2 : nu2 = 26.41
            k1 = k2 : k2 = 33.8
            a1 = a2 : a2 = 38.3
            Pr1 = Pr2 : Pr2 = 0.69
        End If
        If T <= 400 Then
            rho1 = rho2 : rho2 = 0.995 : T1 = T2 : T2 = 350
            cp1 = cp2 : cp2 = 1.009
            mu1 = mu2 : mu2 = 208.2
            nu1 = nu2 : nu2 = 20.92
            k1 = k2 : k2 = 30
            a1 = a2 : a2 = 29.9
            Pr1 = Pr2 : Pr2 = 0.7
        End If
        If T <= 350 Then
            rho1 = rho2 : rho2 = 1.1614 : T1 = T2 : T2 = 300
            cp1 = cp2 : cp2 = 1.007
            mu1 = mu2 : mu2 = 184.6
            nu1 = nu2 : nu2 = 15.89
            k1 = k2 : k2 = 26.3
            a1 = a2 : a2 = 22.5
            Pr1 = Pr2 : Pr2 = 0.707
        End If
        If T <= 300 Then
            rho1 = rho2 : rho2 = 1.3947 : T1 = T2 : T2 = 250
            cp1 = cp2 : cp2 = 1.006
            mu1 = mu2 : mu2 = 159.3
            nu1 = nu2 : nu2 = 11.44
            k1 = k2 : k2 = 22.3
            a1 = a2 : a2 = 15.9
            Pr1 = Pr2 : Pr2 = 0.72
        End If
        If T <= 250 Then
            rho1 = rho2 : rho2 = 1.7458 : T1 = T2 : T2 = 200
            cp1 = cp2 : cp2 = 1.007
            mu1 = mu2 : mu2 = 132.5
            nu1 = nu2 : nu2 = 7.59
            k1 = k2 : k2 = 18.1
            a1 = a2 : a2 = 10.3
            Pr1 = Pr2 : Pr2 = 0.737
        End If
        If T <= 200 Then
            rho1 = rho2 : rho2 = 2.3364 : T1 = T2 : T2 = 150
            cp1 = cp2 : cp2 = 1.012
            mu1 = mu2 : mu2 = 103.4
            nu1 = nu2 : nu2 = 4.426
            k1 = k2 : k2 = 13.8
            a1 = a2 : a2 = 5.84
            Pr1 = Pr2 : Pr2 = 0.758
        End If
        ' This is the last block. For T at or below 150 the bracket stops at 150/100, so a T below
        ' 100, including zero or a negative value, is extrapolated along that line. Example at T =
        ' 50: rho = 2.3364 - 100 * (2.3364 - 3.5562) / 50 = 4.776.
        If T <= 150 Then
            rho1 = rho2 : rho2 = 3.5562 : T1 = T2 : T2 = 100
            cp1 = cp2 : cp2 = 1.032
            mu1 = mu2 : mu2 = 71.1
            nu1 = nu2 : nu2 = 2
            k1 = k2 : k2 = 9.34
            a1 = a2 : a2 = 2.54
            Pr1 = Pr2 : Pr2 = 0.786
        End If

        ' All seven formulas share the form v1 - (T1 - T) * (v1 - v2) / (T1 - T2), which gives v1
        ' at T = T1 and v2 at T = T2. Example at T = 310, with bracket 350/300: the fraction is 40
        ' / 50 = 0.8, so rho = 0.995 - 0.8 * (0.995 - 1.1614) = 1.12812, rounded to 1.1281 kg/m^3.
        ' Math.Round with no mode argument sends an exact half to the even digit.
        rho = Math.Round(rho1 - (T1 - T) * (rho1 - rho2) / (T1 - T2), 4)
        ' Rounding to 3 places comes before the factor of 1000, so cp moves in steps of 1 J/kg*K.
        ' At T = 310: 1.009 - 0.8 * 0.002 = 1.0074, rounded to 1.007, giving 1007.
        cp = Math.Round(cp1 - (T1 - T) * (cp1 - cp2) / (T1 - T2), 3) * 1000
        ' At T = 310: 208.2 - 0.8 * 23.6 = 189.32, rounded to 189.3, and times 10^-7 gives about
        ' 1.893E-05.
        mu = Math.Round(mu1 - (T1 - T) * (mu1 - mu2) / (T1 - T2), 1) * 10 ^ -7
        ' The row values are scaled by 10^-6. At T = 310: 20.92 - 0.8 * 5.03 = 16.896, rounded to
        ' 16.9, giving about 1.69E-05.
        nu = Math.Round(nu1 - (T1 - T) * (nu1 - nu2) / (T1 - T2), 2) * 10 ^ -6
        ' The rows hold k in thousandths, so the factor 0.001 gives W/m*K. At T = 310: 30 - 0.8 *
        ' 3.7 = 27.04, rounded to 27.0, giving 0.027.
        k = Math.Round(k1 - (T1 - T) * (k1 - k2) / (T1 - T2), 1) * 0.001
        ' At T = 310: 29.9 - 0.8 * 7.4 = 23.98, rounded to 24.0, then times 10^-6.
        a = Math.Round(a1 - (T1 - T) * (a1 - a2) / (T1 - T2), 1) * 10 ^ -6
        ' Pr has no scale factor because it is dimensionless. At T = 310: 0.7 - 0.8 * (0.7 -
        ' 0.707) = 0.7056, rounded to 0.706. Like every other output, Pr is interpolated on its
        ' own row values and is not recomputed from mu, cp and k.
        Pr = Math.Round(Pr1 - (T1 - T) * (Pr1 - Pr2) / (T1 - T2), 3)

        ' B = round(1000 / T, 2) * 10 ^ -3, about 1/T. Example at T = 300: 1000 / 300 = 3.333, which
        ' rounds to 3.33, giving 0.00333 1/K. The rounding to 2 places limits B to steps of 0.00001.
        ' The / here is floating-point division, so T = 0 gives an infinite B rather than an exception.
        B = Math.Round(1000 / T, 2) * 10 ^ -3
    End Sub

#End Region

End Module
