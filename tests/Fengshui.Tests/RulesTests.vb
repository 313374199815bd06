''' <summary>The agreement rules and the sign lookup that Form2 and Form3 rest on.</summary>
Public Class RulesTests

    ''' <summary>
    ''' CheckGB2 returns 1 to accept and 0 to reject; the pairs (8,7), (4,8), (7,9), (9,6) and (1,5)
    ''' are rejected, while equal numbers and the other listed pairs pass.
    ''' </summary>
    <Theory>
    <InlineData(2, 2, 1), InlineData(8, 7, 0)>
    <InlineData(3, 3, 1), InlineData(4, 8, 0)>
    <InlineData(1, 4, 1), InlineData(7, 9, 0)>
    <InlineData(1, 1, 1), InlineData(9, 6, 0)>
    <InlineData(1, 5, 0)>
    Public Sub CheckGB2RejectsTheNumbersThatClashWithEachGroup(ByVal day As Integer, ByVal other As Integer, ByVal expected As Integer)
        Assert.Equal(expected, Fengshui.CheckGB2(day, other))
    End Sub

    <Fact>
    Public Sub SumRulesAcceptOnlyTheirSums()
        ' CheckGB10 accepts the sums 5, 10 and 15 here and rejects 6; CheckGBU10 accepts 10 but
        ' not 5.
        Assert.Equal({1, 1, 1, 0}, {Fengshui.CheckGB10(1, 4), Fengshui.CheckGB10(3, 7), Fengshui.CheckGB10(6, 9), Fengshui.CheckGB10(2, 4)})
        Assert.Equal({1, 0}, {Fengshui.CheckGBU10(3, 7), Fengshui.CheckGBU10(1, 4)})
    End Sub

    <Fact>
    Public Sub SameRuleAndPartnerRule()
        Assert.Equal({1, 0}, {Fengshui.CheckSameGB(4, 4), Fengshui.CheckSameGB(4, 6)})
        ' CheckGBPK accepts the partners 1-3, 4-2, 6-8 and 9-7 in either order, as (3,1) shows.
        Assert.Equal({1, 1, 1, 1, 1, 0, 0}, {Fengshui.CheckGBPK(1, 3), Fengshui.CheckGBPK(4, 2), Fengshui.CheckGBPK(6, 8), Fengshui.CheckGBPK(9, 7),
                                            Fengshui.CheckGBPK(3, 1), Fengshui.CheckGBPK(1, 9), Fengshui.CheckGBPK(5, 5)})
    End Sub

    <Fact>
    Public Sub Check64FindsTheCompassSectorOfAStemAndBranch()
        ' Check64 returns the sector through k.
        Dim k As Integer
        ' Str gives " 9" and " 1", and the text " 9 1" (stem 9, branch 1) is 25 degrees.
        Assert.Equal(25, Fengshui.Convert2Deg(Str(9) & Str(1)))
        Fengshui.Check64(9, 1, k)
        Assert.Equal(5, k)
        Fengshui.Check64(2, 8, k)
        Assert.Equal(38, k)
        Fengshui.Check64(1, 1, k)
        ' 甲子 (1,1) is sector 64 and 癸亥 (10,12) is 63.
        Assert.Equal(64, k)
        Fengshui.Check64(10, 12, k)
        Assert.Equal(63, k)
        ' A pair that is no sign (odd stem, even branch) falls to 0 degrees, sector 1.
        Assert.Equal(0, Fengshui.Convert2Deg("12"))
        Fengshui.Check64(1, 2, k)
        Assert.Equal(1, k)
    End Sub
End Class
