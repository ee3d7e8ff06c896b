Module GridDefaults

    Public GridValues(5, 7) As String

    Public Sub LoadGridValues()

        GridValues(1, 1) = StringTable2.chy(643523878)
        GridValues(2, 1) = StringTable2.chy(643523878)
        GridValues(3, 1) = StringTable2.chy(643523878)
        GridValues(4, 1) = StringTable2.chy(643523878)
        GridValues(5, 1) = StringTable2.chy(643523878)

        GridValues(1, 2) = StringTable2.chy(643603009)
        GridValues(2, 2) = StringTable2.chy(643603009)
        GridValues(3, 2) = StringTable2.chy(643603009)
        GridValues(4, 2) = StringTable2.chy(643603009)

        GridValues(1, 3) = StringTable2.chy(643603002)
        GridValues(2, 3) = StringTable2.chy(643602965)
        GridValues(3, 3) = StringTable2.chy(643603186)
        GridValues(4, 3) = StringTable2.chy(643603147)
        GridValues(5, 3) = StringTable2.chy(643603106)

        GridValues(1, 4) = StringTable2.chy(643603805)
        GridValues(2, 4) = StringTable2.chy(643603776)
        GridValues(3, 4) = StringTable2.chy(643603749)
        GridValues(4, 4) = StringTable2.chy(643603724)
        GridValues(5, 4) = StringTable2.chy(643603958)

        GridValues(1, 5) = StringTable2.chy(643603911)
        GridValues(2, 5) = StringTable2.chy(643603872)
        GridValues(3, 5) = StringTable2.chy(643603583)
        GridValues(4, 5) = StringTable2.chy(643603550)
        GridValues(5, 5) = StringTable2.chy(643603514)

        GridValues(1, 6) = StringTable2.chy(643603705)
        GridValues(2, 6) = StringTable2.chy(643603671)
        GridValues(3, 6) = StringTable2.chy(643603631)
        GridValues(4, 6) = StringTable2.chy(643603592)
        GridValues(5, 6) = StringTable2.chy(643604323)

        GridValues(1, 7) = StringTable2.chy(643604254)
        GridValues(2, 7) = StringTable2.chy(643604470)
        GridValues(3, 7) = StringTable2.chy(643604435)
        GridValues(4, 7) = StringTable2.chy(643604411)
        GridValues(5, 7) = StringTable2.chy(643604369)

    End Sub

End Module
