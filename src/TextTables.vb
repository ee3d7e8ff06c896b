Module TextTables

    Public FullTextGrid(5, 12) As String
    Public ShortTextGrid(5, 12) As String
    Public SecondaryGrid(5, 4) As String

    Public Column01(5) As String
    Public Column02(5) As String
    Public Column03(5) As String
    Public Column04(5) As String
    Public Column05(5) As String
    Public Column06(5) As String
    Public Column07(5) As String
    Public Column08(5) As String
    Public Column09(5) As String
    Public Column10(5) As String
    Public Column11(5) As String
    Public Column12(5) As String
    Public Column13(5) As String
    Public Column14(5) As String
    Public Column15(5) As String
    Public Column16(5) As String
    Public Column17(5) As String
    Public Column18(5) As String
    Public Column19(5) As String
    Public Column20(5) As String
    Public Column21(5) As String
    Public Column22(5) As String
    Public Column23(5) As String
    Public Column24(5) As String
    Public Column25(5) As String
    Public Column26(5) As String
    Public Column27(5) As String
    Public Column28(5) As String
    Public Column29(5) As String
    Public Column30(5) As String
    Public Column31(5) As String
    Public Column32(5) As String
    Public Column33(5) As String
    Public Column34(5) As String
    Public Column35(5) As String
    Public Column36(5) As String
    Public Column37(5) As String
    Public Column38(5) As String
    Public Column39(5) As String
    Public Column40(5) As String
    Public Column41(5) As String
    Public Column42(5) As String
    Public Column43(5) As String
    Public Column44(5) As String
    Public Column45(5) As String
    Public Column46(5) As String
    Public Column47(5) As String
    Public Column48(5) As String
    Public Column49(5) As String
    Public Column50(5) As String

    Public Sub LoadAll()

        LoadTables()

    End Sub

    Public Sub LoadTables()

        FullTextGrid(1, 1) = StringTable2.chy(643539304)
        FullTextGrid(2, 1) = StringTable2.chy(643420366)
        FullTextGrid(3, 1) = StringTable2.chy(643421402)
        FullTextGrid(4, 1) = StringTable2.chy(643624812)

        FullTextGrid(1, 2) = StringTable2.chy(643539322)
        FullTextGrid(2, 2) = StringTable2.chy(643420377)
        FullTextGrid(3, 2) = StringTable2.chy(643421409)
        FullTextGrid(4, 2) = StringTable2.chy(643624802)

        FullTextGrid(1, 3) = StringTable2.chy(643542657)
        FullTextGrid(2, 3) = StringTable2.chy(643420389)
        FullTextGrid(3, 3) = StringTable2.chy(643624784)
        FullTextGrid(4, 3) = StringTable2.chy(643418297)

        FullTextGrid(1, 4) = StringTable2.chy(643542669)
        FullTextGrid(2, 4) = StringTable2.chy(643542669)
        FullTextGrid(3, 4) = StringTable2.chy(643421190)
        FullTextGrid(4, 4) = StringTable2.chy(643418309)

        FullTextGrid(1, 5) = StringTable2.chy(643544448)
        FullTextGrid(2, 5) = StringTable2.chy(643420403)
        FullTextGrid(3, 5) = StringTable2.chy(643421196)
        FullTextGrid(4, 5) = StringTable2.chy(643544448)

        FullTextGrid(1, 6) = StringTable2.chy(643542680)
        FullTextGrid(2, 6) = StringTable2.chy(643420414)
        FullTextGrid(3, 6) = StringTable2.chy(643421215)
        FullTextGrid(4, 6) = StringTable2.chy(643418320)

        FullTextGrid(1, 7) = StringTable2.chy(643542695)
        FullTextGrid(2, 7) = StringTable2.chy(643420165)
        FullTextGrid(3, 7) = StringTable2.chy(643421224)
        FullTextGrid(4, 7) = StringTable2.chy(643418338)

        FullTextGrid(1, 8) = StringTable2.chy(643542704)
        FullTextGrid(2, 8) = StringTable2.chy(643542704)
        FullTextGrid(3, 8) = StringTable2.chy(643421251)
        FullTextGrid(4, 8) = StringTable2.chy(643418345)

        FullTextGrid(1, 9) = StringTable2.chy(643542720)
        FullTextGrid(2, 9) = StringTable2.chy(643542720)
        FullTextGrid(3, 9) = StringTable2.chy(643421274)
        FullTextGrid(4, 9) = StringTable2.chy(643624775)

        FullTextGrid(1, 10) = StringTable2.chy(643542738)
        FullTextGrid(2, 10) = StringTable2.chy(643420183)
        FullTextGrid(3, 10) = StringTable2.chy(643421303)
        FullTextGrid(4, 10) = StringTable2.chy(643624759)

        FullTextGrid(1, 11) = StringTable2.chy(643542749)
        FullTextGrid(2, 11) = StringTable2.chy(643542749)
        FullTextGrid(3, 11) = StringTable2.chy(643421574)
        FullTextGrid(4, 11) = StringTable2.chy(643624741)

        FullTextGrid(1, 12) = StringTable2.chy(643542764)
        FullTextGrid(2, 12) = StringTable2.chy(643420198)
        FullTextGrid(3, 12) = StringTable2.chy(643421593)
        FullTextGrid(4, 12) = StringTable2.chy(643624730)

        FullTextGrid(5, 1) = StringTable2.chy(643419143)
        FullTextGrid(5, 2) = StringTable2.chy(643419154)
        FullTextGrid(5, 3) = StringTable2.chy(643419169)
        FullTextGrid(5, 4) = StringTable2.chy(643419181)

        FullTextGrid(5, 5) = StringTable2.chy(643419200)
        FullTextGrid(5, 6) = StringTable2.chy(643417388)
        FullTextGrid(5, 7) = StringTable2.chy(643419236)
        FullTextGrid(5, 8) = StringTable2.chy(643419248)

        FullTextGrid(5, 9) = StringTable2.chy(643419523)
        FullTextGrid(5, 10) = StringTable2.chy(643419536)
        FullTextGrid(5, 11) = StringTable2.chy(643421574)
        FullTextGrid(5, 12) = StringTable2.chy(643419555)

        Dim col As Integer
        Dim row As Integer
        For row = 1 To 5
            For col = 1 To 12
                ShortTextGrid(row, col) = Left(FullTextGrid(row, col), 3)
            Next
        Next

        SecondaryGrid(1, 1) = StringTable2.chy(643624715)
        SecondaryGrid(2, 1) = StringTable2.chy(643624952)
        SecondaryGrid(3, 1) = StringTable2.chy(643624943)
        SecondaryGrid(4, 1) = StringTable2.chy(643624930)

        SecondaryGrid(1, 2) = StringTable2.chy(643624914)
        SecondaryGrid(2, 2) = StringTable2.chy(643624897)
        SecondaryGrid(3, 2) = StringTable2.chy(643624884)
        SecondaryGrid(4, 2) = StringTable2.chy(643624873)

        SecondaryGrid(1, 3) = StringTable2.chy(643624867)
        SecondaryGrid(2, 3) = StringTable2.chy(643624854)
        SecondaryGrid(3, 3) = StringTable2.chy(643624837)
        SecondaryGrid(4, 3) = StringTable2.chy(643624566)

        SecondaryGrid(1, 4) = StringTable2.chy(643624548)
        SecondaryGrid(2, 4) = StringTable2.chy(643624548)
        SecondaryGrid(3, 4) = StringTable2.chy(643624539)
        SecondaryGrid(4, 4) = StringTable2.chy(643624524)

        SecondaryGrid(5, 1) = StringTable2.chy(643624512)
        SecondaryGrid(5, 2) = StringTable2.chy(643624501)
        SecondaryGrid(5, 3) = StringTable2.chy(643624494)
        SecondaryGrid(5, 4) = StringTable2.chy(643624477)

        Column01(1) = StringTable2.chy(643624470)
        Column01(2) = StringTable2.chy(643624457)
        Column01(3) = StringTable2.chy(643624448)
        Column01(4) = StringTable2.chy(643624448)
        Column01(5) = StringTable2.chy(643624699)

        Column02(1) = StringTable2.chy(643624690)
        Column02(2) = StringTable2.chy(643624677)
        Column02(3) = StringTable2.chy(643624677)
        Column02(4) = StringTable2.chy(643624677)
        Column02(5) = StringTable2.chy(643624668)

        Column14(1) = StringTable2.chy(643624663)
        Column14(2) = StringTable2.chy(643624663)
        Column14(3) = StringTable2.chy(643624648)
        Column14(4) = StringTable2.chy(643624637)
        Column14(5) = StringTable2.chy(643624648)

        Column15(1) = StringTable2.chy(643624630)
        Column15(2) = StringTable2.chy(643624619)
        Column15(3) = StringTable2.chy(643624607)
        Column15(4) = StringTable2.chy(643624592)
        Column15(5) = StringTable2.chy(643624581)

        Column16(1) = StringTable2.chy(643621246)
        Column16(2) = StringTable2.chy(643621235)
        Column16(3) = StringTable2.chy(643621220)
        Column16(4) = StringTable2.chy(643621205)
        Column16(5) = StringTable2.chy(643621198)

        Column17(1) = StringTable2.chy(643621187)
        Column17(2) = StringTable2.chy(643621172)
        Column17(3) = StringTable2.chy(643621160)
        Column17(4) = StringTable2.chy(643621149)
        Column17(5) = StringTable2.chy(643621137)

        Column18(1) = StringTable2.chy(643621126)
        Column18(2) = StringTable2.chy(643621126)
        Column18(3) = StringTable2.chy(643621371)
        Column18(4) = StringTable2.chy(643621356)
        Column18(5) = StringTable2.chy(643621344)

        Column19(1) = StringTable2.chy(643621333)
        Column19(2) = StringTable2.chy(643621326)
        Column19(3) = StringTable2.chy(643621314)
        Column19(4) = StringTable2.chy(643621333)
        Column19(5) = StringTable2.chy(643621314)

        Column20(1) = StringTable2.chy(643621314)
        Column20(2) = StringTable2.chy(643621303)
        Column20(3) = StringTable2.chy(643621288)
        Column20(4) = StringTable2.chy(643624630)
        Column20(5) = StringTable2.chy(643621277)

        Column21(1) = StringTable2.chy(643621270)
        Column21(2) = StringTable2.chy(643621248)
        Column21(3) = StringTable2.chy(643620968)
        Column21(4) = StringTable2.chy(643620955)
        Column21(5) = StringTable2.chy(643620934)

        Column22(1) = StringTable2.chy(643620913)
        Column22(2) = StringTable2.chy(643620894)
        Column22(3) = StringTable2.chy(643620865)
        Column22(4) = StringTable2.chy(643621102)
        Column22(5) = StringTable2.chy(643621087)

        Column23(1) = StringTable2.chy(643621062)
        Column23(2) = StringTable2.chy(643621035)
        Column23(3) = StringTable2.chy(643621003)
        Column23(4) = StringTable2.chy(643621743)
        Column23(5) = StringTable2.chy(643621709)

        Column24(1) = StringTable2.chy(643621666)
        Column24(2) = StringTable2.chy(643621645)
        Column24(3) = StringTable2.chy(643621880)
        Column24(4) = StringTable2.chy(643621862)
        Column24(5) = StringTable2.chy(643621838)

        Column25(1) = StringTable2.chy(643621813)
        Column25(2) = StringTable2.chy(643621802)
        Column25(3) = StringTable2.chy(643621781)
        Column25(4) = StringTable2.chy(643621502)
        Column25(5) = StringTable2.chy(643621484)

        Column26(1) = StringTable2.chy(643621469)
        Column26(2) = StringTable2.chy(643621451)
        Column26(3) = StringTable2.chy(643621430)
        Column26(4) = StringTable2.chy(643621408)
        Column26(5) = StringTable2.chy(643621386)

        Column27(1) = StringTable2.chy(643621616)
        Column27(2) = StringTable2.chy(643621557)
        Column27(3) = StringTable2.chy(643622265)
        Column27(4) = StringTable2.chy(643622164)
        Column27(5) = StringTable2.chy(643622361)

        Column28(1) = StringTable2.chy(643622292)
        Column28(2) = StringTable2.chy(643622278)
        Column28(3) = StringTable2.chy(643622001)
        Column28(4) = StringTable2.chy(643621983)
        Column28(5) = StringTable2.chy(643621956)

        Column29(1) = StringTable2.chy(643621927)
        Column29(2) = StringTable2.chy(643621901)
        Column29(3) = StringTable2.chy(643622133)
        Column29(4) = StringTable2.chy(643622108)
        Column29(5) = StringTable2.chy(643622080)

        Column30(1) = StringTable2.chy(643622057)
        Column30(2) = StringTable2.chy(643622057)
        Column30(3) = StringTable2.chy(643622045)
        Column30(4) = StringTable2.chy(643622057)
        Column30(5) = StringTable2.chy(643622033)

        Column31(1) = StringTable2.chy(643622021)
        Column31(2) = StringTable2.chy(643622021)
        Column31(3) = StringTable2.chy(643622777)
        Column31(4) = StringTable2.chy(643622765)
        Column31(5) = StringTable2.chy(643622753)

        Column32(1) = StringTable2.chy(643622741)
        Column32(2) = StringTable2.chy(643622729)
        Column32(3) = StringTable2.chy(643622729)
        Column32(4) = StringTable2.chy(643622729)
        Column32(5) = StringTable2.chy(643622717)

        Column33(1) = StringTable2.chy(643622700)
        Column33(2) = StringTable2.chy(643622700)
        Column33(3) = StringTable2.chy(643622688)
        Column33(4) = StringTable2.chy(643622676)
        Column33(5) = StringTable2.chy(643622664)

        Column34(1) = StringTable2.chy(643622908)
        Column34(2) = StringTable2.chy(643622896)
        Column34(3) = StringTable2.chy(643622884)
        Column34(4) = StringTable2.chy(643622908)
        Column34(5) = StringTable2.chy(643622872)

        Column35(1) = StringTable2.chy(643622859)
        Column35(2) = StringTable2.chy(643622859)
        Column35(3) = StringTable2.chy(643622859)
        Column35(4) = StringTable2.chy(643622859)
        Column35(5) = StringTable2.chy(643622847)

        Column36(1) = StringTable2.chy(643622830)
        Column36(2) = StringTable2.chy(643622830)
        Column36(3) = StringTable2.chy(643622830)
        Column36(4) = StringTable2.chy(643622830)
        Column36(5) = StringTable2.chy(643622818)

        Column37(1) = StringTable2.chy(643622797)
        Column37(2) = StringTable2.chy(643622797)
        Column37(3) = StringTable2.chy(643622785)
        Column37(4) = StringTable2.chy(643622517)
        Column37(5) = StringTable2.chy(643622505)

        Column38(1) = StringTable2.chy(643622493)
        Column38(2) = StringTable2.chy(643622481)
        Column38(3) = StringTable2.chy(643622474)
        Column38(4) = StringTable2.chy(643622493)
        Column38(5) = StringTable2.chy(643622462)

        Column39(1) = StringTable2.chy(643622441)
        Column39(2) = StringTable2.chy(643622429)
        Column39(3) = StringTable2.chy(643622417)
        Column39(4) = StringTable2.chy(643622429)
        Column39(5) = StringTable2.chy(643622400)

        Column40(1) = StringTable2.chy(643622643)
        Column40(2) = StringTable2.chy(643622643)
        Column40(3) = StringTable2.chy(643622631)
        Column40(4) = StringTable2.chy(643622643)
        Column40(5) = StringTable2.chy(643622631)

        Column41(1) = StringTable2.chy(643622619)
        Column41(2) = StringTable2.chy(643622607)
        Column41(3) = StringTable2.chy(643622595)
        Column41(4) = StringTable2.chy(643622583)
        Column41(5) = StringTable2.chy(643622571)

        Column42(1) = StringTable2.chy(643622559)
        Column42(2) = StringTable2.chy(643622533)
        Column42(3) = StringTable2.chy(643602803)
        Column42(4) = StringTable2.chy(643602777)
        Column42(5) = StringTable2.chy(643602759)

        Column43(1) = StringTable2.chy(643602722)
        Column43(2) = StringTable2.chy(643602701)
        Column43(3) = StringTable2.chy(643602690)
        Column43(4) = StringTable2.chy(643602931)
        Column43(5) = StringTable2.chy(643602914)

        Column44(1) = StringTable2.chy(643602897)
        Column44(2) = StringTable2.chy(643602897)
        Column44(3) = StringTable2.chy(643602879)
        Column44(4) = StringTable2.chy(643602853)
        Column44(5) = StringTable2.chy(643602835)

        Column45(1) = StringTable2.chy(643602542)
        Column45(2) = StringTable2.chy(643602527)
        Column45(3) = StringTable2.chy(643602508)
        Column45(4) = StringTable2.chy(643602499)
        Column45(5) = StringTable2.chy(643602487)

        Column46(1) = StringTable2.chy(643602474)
        Column46(2) = StringTable2.chy(643602448)
        Column46(3) = StringTable2.chy(643602686)
        Column46(4) = StringTable2.chy(643602448)
        Column46(5) = StringTable2.chy(643602645)

        Column47(1) = StringTable2.chy(643602608)
        Column47(2) = StringTable2.chy(643602593)
        Column47(3) = StringTable2.chy(643602582)
        Column47(4) = StringTable2.chy(643603327)
        Column47(5) = StringTable2.chy(643603311)

        Column48(1) = StringTable2.chy(643603292)
        Column48(2) = StringTable2.chy(643603292)
        Column48(3) = StringTable2.chy(643603279)
        Column48(4) = StringTable2.chy(643603262)
        Column48(5) = StringTable2.chy(643603241)

        Column49(1) = StringTable2.chy(643624548)
        Column49(2) = StringTable2.chy(643624548)
        Column49(3) = StringTable2.chy(643624539)
        Column49(4) = StringTable2.chy(643624524)
        Column49(5) = StringTable2.chy(643603224)

        Column50(1) = StringTable2.chy(643603212)
        Column50(2) = StringTable2.chy(643603429)
        Column50(3) = StringTable2.chy(643603392)
        Column50(4) = StringTable2.chy(643603333)
        Column50(5) = StringTable2.chy(643603040)

        Column03 = StringTable.TextTable334
        Column04 = StringTable.TextTable335
        Column05 = StringTable.TextTable332
        Column06 = StringTable.TextTable333
        Column07 = StringTable.TextTable322
        Column08 = StringTable.TextTable331
        Column09 = StringTable.TextTable329
        Column10 = StringTable.TextTable326
        Column11 = StringTable.TextTable163
        Column12 = StringTable.TextTable325
        Column13 = StringTable.TextTable266

    End Sub

End Module
