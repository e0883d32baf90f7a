Imports System.Reflection
Imports WindChillCalculator

''' <summary>
''' Drives the real MainForm as a user would. A form acts on PerformClick only once it is shown,
''' so these tests need a display (Xvfb).
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' The form is shown before its inputs are set and Calculate is clicked, because PerformClick
    ''' does nothing on an unshown form; the caller owns the returned form and must dispose it.
    ''' </summary>
    Private Shared Function Calculated(ByVal speed As String, ByVal temp As String) As MainForm
        Dim form As New MainForm()
        form.Show()
        form.AirSpeedTextBox.Text = speed
        form.AirTempTextBox.Text = temp
        form.CalculateButton.PerformClick()
        Return form
    End Function

    ''' <summary>
    ''' Control.OnKeyDown is protected, so reflection invokes it to run the box's KeyDown handling
    ''' as a real key press would; a true result means the handler rejected the key by setting
    ''' SuppressKeyPress.
    ''' </summary>
    Private Shared Function Suppressed(ByVal box As TextBox, ByVal key As Keys) As Boolean
        Dim e As New KeyEventArgs(key)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {e})
        Return e.SuppressKeyPress
    End Function

    <Fact>
    Public Sub CalculateWithDefaultInputsFillsEveryOutput()
        Using form As MainForm = Calculated("10", "14")
            Assert.Equal("92.5", form.FreeConvectionTextBox.Text)
            Assert.Equal("80.8", form.ForcedConvectionTextBox.Text)
            ' At a wind speed of 10 the combined free-and-forced box reads N/A, while at a speed
            ' of 1 it shows a number.
            Assert.Equal("N/A", form.CombinedFreeForcedTextBox.Text)
            Assert.Equal("93.2", form.BeanieTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LowWindSpeedShowsCombinedFreeAndForced()
        Using form As MainForm = Calculated("1", "14")
            Assert.Equal("91.2", form.CombinedFreeForcedTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TissueRadioRecalculatesWithItsConductivity()
        Using form As MainForm = Calculated("10", "14")
            ' Choosing another tissue recalculates without pressing Calculate, and blubber's
            ' conductivity lowers both the free-convection and beanie results.
            form.BlubberRadio.PerformClick()
            Assert.Equal("84.4", form.FreeConvectionTextBox.Text)
            Assert.Equal("86.1", form.BeanieTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub KeyFilterLetsOnlyNumbersThrough()
        ' No Show is needed here, because the key handler is invoked directly.
        Using form As New MainForm()
            Assert.True(Suppressed(form.AirSpeedTextBox, Keys.A))
            ' The speed box rejects a minus sign while the temperature box accepts one; digits
            ' from the top row and the numeric keypad and either decimal key pass in both.
            Assert.True(Suppressed(form.AirSpeedTextBox, Keys.OemMinus))
            Assert.False(Suppressed(form.AirSpeedTextBox, Keys.D7))
            Assert.False(Suppressed(form.AirSpeedTextBox, Keys.OemPeriod))
            Assert.True(Suppressed(form.AirTempTextBox, Keys.A))
            Assert.False(Suppressed(form.AirTempTextBox, Keys.OemMinus))
            Assert.False(Suppressed(form.AirTempTextBox, Keys.NumPad3))
            Assert.False(Suppressed(form.AirTempTextBox, Keys.Decimal))
        End Using
    End Sub

    <Fact>
    Public Sub BlankOrUnreadableBoxLeavesOutputsAsTheyWere()
        Using form As MainForm = Calculated("10", "14")
            ' An empty temperature makes Calculate leave every output unchanged, even though a
            ' speed of 1 would otherwise fill the combined box.
            form.AirSpeedTextBox.Text = "1"
            form.AirTempTextBox.Text = ""
            form.CalculateButton.PerformClick()
            Assert.Equal("92.5", form.FreeConvectionTextBox.Text)
            Assert.Equal("N/A", form.CombinedFreeForcedTextBox.Text)
            ' A lone minus, and then a lone period in the speed box, cannot be read as numbers, so
            ' neither this Calculate nor the recalculation from the radio click changes the first
            ' run's outputs.
            form.AirTempTextBox.Text = "-"
            form.CalculateButton.PerformClick()
            form.AirSpeedTextBox.Text = "."
            form.AirTempTextBox.Text = "14"
            form.SkinRadio.PerformClick()
            Assert.Equal("92.5", form.FreeConvectionTextBox.Text)
        End Using
    End Sub

End Class
