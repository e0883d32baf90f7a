Imports WindChillCalculator

Public Class AirPropsTests

    ''' <summary>
    ''' Each call to AirProps.Air overwrites these fields through its by-reference outputs, so every
    ''' fact reads only what its own call produced.
    ''' </summary>
    Private rho, cp, mu, nu, k, a, Pr, B As Double

    <Fact>
    Public Sub TemperatureOnATableRowGivesThatRow()
        AirProps.Air(300, rho, cp, mu, nu, k, a, Pr, B)
        ' The third argument of Assert.Equal is the number of decimal places compared, so density
        ' is checked to four places and heat capacity to six.
        Assert.Equal(1.1614, rho, 4)
        Assert.Equal(1007, cp, 6)
        Assert.Equal(0.00001846, mu, 10)
        Assert.Equal(0.00001589, nu, 10)
        Assert.Equal(0.0263, k, 6)
        Assert.Equal(0.0000225, a, 10)
        Assert.Equal(0.707, Pr, 6)
        Assert.Equal(0.00333, B, 8)
    End Sub

    <Fact>
    Public Sub TemperatureBetweenRowsInterpolates()
        ' 325 falls between table rows, so each property is expected to blend its two neighbouring
        ' rows rather than match either one.
        AirProps.Air(325, rho, cp, mu, nu, k, a, Pr, B)
        Assert.Equal(1.0782, rho, 4)
        Assert.Equal(1008, cp, 6)
        Assert.Equal(0.00001964, mu, 10)
    End Sub

    <Fact>
    Public Sub TemperatureBelow100ExtrapolatesAlongThe150To100Segment()
        ' 50 lies below the table's rows, so these expectations test extension along the
        ' 150-to-100 segment rather than clamping to an end row.
        AirProps.Air(50, rho, cp, mu, nu, k, a, Pr, B)
        Assert.Equal(4.776, rho, 4)
        Assert.Equal(0.814, Pr, 6)
    End Sub

End Class
