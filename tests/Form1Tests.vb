' One class, so that xunit never opens two forms at once.
Public Class Form1Tests

    ''' <summary>
    ''' Returns a shown form with the four inputs filled and Calculate already clicked; the caller
    ''' owns the form and disposes it through its Using block.
    ''' </summary>
    Private Function Calculated(ByVal coolant As Integer, ByVal d As String, ByVal tw As String, ByVal u As String, ByVal tinf As String) As Form1
        Dim f As New Form1
        ' Show runs before any input is set, so the form's Load handling has already happened and
        ' cannot overwrite the values typed in below.
        f.Show()
        CType(f.Controls("CoolantName"), ComboBox).SelectedIndex = coolant
        f.Controls("CylinderDiameter").Text = d
        f.Controls("CylinderWallTemp").Text = tw
        f.Controls("CoolantSpeed").Text = u
        f.Controls("CoolantTemp").Text = tinf
        ' PerformClick goes through the same Click handler a user's click would, so the checks and
        ' the result come from the real path.
        CType(f.Controls("Calculate"), Button).PerformClick()
        Return f
    End Function

    ' The second line of the message window holds "Re<Tab>Nu_mean".
    Private Function ReAndNu(ByVal f As Form1) As String()
        ' Splitting on both CrLf and Lf and dropping empty entries keeps index 1 on the second
        ' non-blank line; fewer than two such lines makes this throw.
        Return f.Controls("MessageWindow").Text.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)(1).Split(vbTab)
    End Function

    <Fact>
    Public Sub StartShowsCoolantsAndTrialLinks()
        Using f As New Form1
            f.Show()
            Dim coolant = CType(f.Controls("CoolantName"), ComboBox)
            ' Index 0 must be the default coolant, because the tests pass 0 for air.
            Assert.Equal(7, coolant.Items.Count)
            Assert.Equal("空気 (常圧下)", coolant.Text)
            Assert.Equal("計算中", f.Controls("TransferC").Text)
            Assert.EndsWith("試用版", f.Text)
            Assert.Contains("これは試用版です。", f.Controls("MessageWindow").Text)
            Assert.True(f.Controls("inquiry").Visible)
            Assert.True(f.Controls("buy").Visible)
            Assert.False(f.Controls("free_consulting").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AirGivesTwoFigureResultWithReAndNu()
        Using f = Calculated(0, "25", "50", "1", "20")
            Assert.Equal("約2.0e+01", f.Controls("TransferC").Text)
            Dim shown = ReAndNu(f)
            ' The third argument is the number of decimal places to round to, so Re must round to
            ' exactly 1641 and Nu to 19.6.
            Assert.Equal(1641, CDbl(shown(0)), 0)
            Assert.Equal(19.6, CDbl(shown(1)), 1)
        End Using
    End Sub

    <Fact>
    Public Sub LubricatingOilUsesItsPowerLaw()
        Using f = Calculated(3, "25", "60", "0.1", "60")
            Assert.Equal("約2.1e+02", f.Controls("TransferC").Text)
        End Using
    End Sub

    <Theory>
    <InlineData(0, "25", "50", "abc", "20", "CoolantSpeed", "流速は数字のみ有効です。")>
    <InlineData(0, "", "50", "1", "20", "CylinderDiameter", "円柱直径は数字のみ有効です。")>
    <InlineData(0, "25", "10", "1", "20", "CylinderWallTemp", "円柱表面温度>主流温度に設定してください。")>
    <InlineData(1, "25", "100", "1", "20", "CylinderWallTemp", "86.85℃以下、" & vbNewLine & "6.85℃以上")>
    <InlineData(0, "25", "50", "0", "20", "CoolantSpeed", "Re数が入力条件を下回りました。")>
    <InlineData(0, "25", "50", "1000", "20", "CylinderDiameter", "Re数が入力条件を上回りました。")>
    Public Sub BadInputIsMarkedRedWithItsMessage(ByVal coolant As Integer, ByVal d As String, ByVal tw As String, ByVal u As String, ByVal tinf As String, ByVal field As String, ByVal message As String)
        Using f = Calculated(coolant, d, tw, u, tinf)
            Assert.Equal("N/A", f.Controls("TransferC").Text)
            Assert.Equal(Color.Red, f.Controls(field).ForeColor)
            Assert.Contains(message, f.Controls("MessageWindow").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChangingCoolantMarksResultStale()
        Using f = Calculated(0, "25", "50", "1", "20")
            ' Only the index changes, with no click, yet the result must go back to its pending
            ' text.
            CType(f.Controls("CoolantName"), ComboBox).SelectedIndex = 1
            Assert.Equal("計算中", f.Controls("TransferC").Text)
        End Using
    End Sub

    <Fact>
    Public Sub FocusClearsRedOfSpeedAndDiameter()
        Using f = Calculated(0, "25", "50", "0", "20")
            ' Focusing the diameter alone must clear the red from both Re inputs.
            f.Controls("CylinderDiameter").Focus()
            Assert.Equal(Color.Black, f.Controls("CoolantSpeed").ForeColor)
            Assert.Equal(Color.Black, f.Controls("CylinderDiameter").ForeColor)
        End Using
    End Sub

    ' Air at 20 °C on both sides, so Nu shows each band's C1 and n alone.
    <Theory>
    <InlineData("0.02", 32.82, 2.683)>
    <InlineData("0.5", 820.6, 12.93)>
    <InlineData("150", 246167, 399.7)>
    Public Sub EachReynoldsBandHasItsOwnC1AndN(ByVal u As String, ByVal re As Double, ByVal nu As Double)
        ' Re scales with speed here: 0.5 is 25 times 0.02, and 32.82 × 25 ≈ 820.6.
        Using f = Calculated(0, "25", "20", u, "20")
            Dim shown = ReAndNu(f)
            ' InRange allows ±0.1% around each expected value.
            Assert.InRange(CDbl(shown(0)), re * 0.999, re * 1.001)
            Assert.InRange(CDbl(shown(1)), nu * 0.999, nu * 1.001)
        End Using
    End Sub

End Class
