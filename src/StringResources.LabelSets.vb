Partial Module StringResources


    Public Sub LoadLabelsOne()

        LabelSet1(1) = StringTable2.chy(643561306)
        LabelSet1(2) = StringTable2.chy(643477296)
        LabelSet1(3) = StringTable2.chy(643454410)
        LabelSet1(4) = StringTable2.chy(643464874)
        LabelSet1(5) = StringTable2.chy(643720113)

        LabelSet2(1) = StringTable2.chy(643623079)
        LabelSet2(2) = StringTable2.chy(643683628)
        LabelSet2(3) = StringTable2.chy(643450359)
        LabelSet2(4) = StringTable2.chy(643498014)
        LabelSet2(5) = StringTable2.chy(643450359)

        LabelSet3(1) = StringTable2.chy(643674053)
        LabelSet3(2) = StringTable2.chy(643674053)
        LabelSet3(3) = StringTable2.chy(643674053)
        LabelSet3(4) = StringTable2.chy(643674053)
        LabelSet3(5) = StringTable2.chy(643674053)

        LabelSet4(1) = StringTable2.chy(643623070)
        LabelSet4(2) = StringTable2.chy(643623070)
        LabelSet4(3) = StringTable2.chy(643674021)
        LabelSet4(4) = StringTable2.chy(643623070)
        LabelSet4(5) = StringTable2.chy(643674021)

        LabelSet5(1) = StringTable2.chy(643623056)
        LabelSet5(2) = StringTable2.chy(643623041)
        LabelSet5(3) = StringTable2.chy(643623796)
        LabelSet5(4) = StringTable2.chy(643623041)
        LabelSet5(5) = StringTable2.chy(643623775)

        LabelSet6(1) = StringTable2.chy(643759440)
        LabelSet6(2) = StringTable2.chy(643759440)
        LabelSet6(3) = StringTable2.chy(643759440)
        LabelSet6(4) = StringTable2.chy(643623756)
        LabelSet6(5) = StringTable2.chy(643759440)

        LabelSet7(1) = StringTable2.chy(643623747)
        LabelSet7(2) = StringTable2.chy(643623715)
        LabelSet7(3) = StringTable2.chy(643623680)
        LabelSet7(4) = StringTable2.chy(643623879)
        LabelSet7(5) = StringTable2.chy(643623841)

        LabelSet8(1) = StringTable2.chy(643623524)
        LabelSet8(2) = StringTable2.chy(643623524)
        LabelSet8(3) = StringTable2.chy(643623524)
        LabelSet8(4) = StringTable2.chy(643623524)
        LabelSet8(5) = StringTable2.chy(643623524)

        LabelSet9(1) = StringTable2.chy(643671643)
        LabelSet9(2) = StringTable2.chy(643671615)
        LabelSet9(3) = StringTable2.chy(643671589)
        LabelSet9(4) = StringTable2.chy(643671788)
        LabelSet9(5) = StringTable2.chy(643671763)

        LabelSet10(1) = StringTable2.chy(643623512)
        LabelSet10(2) = StringTable2.chy(643623485)
        LabelSet10(3) = StringTable2.chy(643623460)
        LabelSet10(4) = StringTable2.chy(643623427)
        LabelSet10(5) = StringTable2.chy(643623635)

        LabelSet11(1) = StringTable2.chy(643707677)
        LabelSet11(2) = StringTable2.chy(643707489)
        LabelSet11(3) = StringTable2.chy(643707477)
        LabelSet11(4) = StringTable2.chy(643707470)
        LabelSet11(5) = StringTable2.chy(643707888)

        LabelSet12(1) = StringTable2.chy(643623070)
        LabelSet12(2) = StringTable2.chy(643623070)
        LabelSet12(3) = StringTable2.chy(643674021)
        LabelSet12(4) = StringTable2.chy(643623070)
        LabelSet12(5) = StringTable2.chy(643674021)

        LabelSet13(1) = StringTable2.chy(643623592)
        LabelSet13(2) = StringTable2.chy(643770334)
        LabelSet13(3) = StringTable2.chy(643770306)
        LabelSet13(4) = StringTable2.chy(643623560)
        LabelSet13(5) = StringTable2.chy(643695235)

        LabelSet14(1) = StringTable2.chy(643624301)
        LabelSet14(2) = StringTable2.chy(643624288)
        LabelSet14(3) = StringTable2.chy(643624279)
        LabelSet14(4) = StringTable2.chy(643624244)
        LabelSet14(5) = StringTable2.chy(643624301)

    End Sub

    Public Sub LoadLabelsTwo()

        LabelSet15(1) = StringTable2.chy(643562317)
        LabelSet15(2) = StringTable2.chy(643682484)
        LabelSet15(3) = StringTable2.chy(643682470)
        LabelSet15(4) = StringTable2.chy(643412491)
        LabelSet15(5) = StringTable2.chy(643682449)

        LabelSet16(1) = StringTable2.chy(643624234)
        LabelSet16(2) = StringTable2.chy(643624218)
        LabelSet16(3) = StringTable2.chy(643624199)
        LabelSet16(4) = StringTable2.chy(643624435)
        LabelSet16(5) = StringTable2.chy(643624412)

        LabelSet17(1) = StringTable2.chy(643562101)
        LabelSet17(2) = StringTable2.chy(643624385)
        LabelSet17(3) = StringTable2.chy(643624371)
        LabelSet17(4) = StringTable2.chy(643624351)
        LabelSet17(5) = StringTable2.chy(643624326)

        LabelSet18(1) = StringTable2.chy(643624039)
        LabelSet18(2) = StringTable2.chy(643624022)
        LabelSet18(3) = StringTable2.chy(643624004)
        LabelSet18(4) = StringTable2.chy(643442066)
        LabelSet18(5) = StringTable2.chy(643623993)

        LabelSet19(1) = StringTable2.chy(643623982)
        LabelSet19(2) = StringTable2.chy(643623961)
        LabelSet19(3) = StringTable2.chy(643623941)
        LabelSet19(4) = StringTable2.chy(643624176)
        LabelSet19(5) = StringTable2.chy(643624156)

        LabelSet20(1) = StringTable2.chy(643624131)
        LabelSet20(2) = StringTable2.chy(643624113)
        LabelSet20(3) = StringTable2.chy(643624099)
        LabelSet20(4) = StringTable2.chy(643624068)
        LabelSet20(5) = StringTable2.chy(643624824)

    End Sub

End Module
