''' <summary>
''' Maps an integer code to a fixed number through a lookup table. Codes 1 to 19 form one dense
''' series and codes 24 to 1100 form a second, sparse series.
''' </summary>
Module FunzLanrotec_Condensatori
    ''' <summary>
    ''' With no As clause the function returns Object, so whole-number entries come back boxed as
    ''' Integer and the others as Double. Several codes share a value: 5 and 6, 220 and 270, and 900
    ''' and 1100.
    ''' </summary>
    Function BetaCond(ByVal CAPCON As Integer)
        Select Case CAPCON
            Case 1
                Return 150
            Case 2
                Return 265
            Case 3
                Return 375.20000000000005
            Case 4
                Return 484.8
            Case 5
                Return 739.2
            Case 6
                Return 739.2
            Case 7
                Return 963.2
            Case 8
                Return 1105.6000000000001
            Case 9
                Return 1276.8000000000002
            Case 10
                Return 1910.4
            Case 11
                Return 2086.4
            Case 12
                Return 2508.8
            Case 13
                Return 3820.8
            Case 14
                Return 4172.8
            Case 15
                Return 5017.6
            Case 16
                Return 7582.400000000001
            Case 17
                Return 8606.4
            Case 18
                Return 2388.8
            Case 19
                Return 3324.8

            ' Codes 20 to 23 match no case, and neither does any gap in this second series, such
            ' as 25 or 100.
            Case 24
                Return 54
            Case 30
                Return 80
            Case 40
                Return 150
            Case 50
                Return 220
            Case 80
                Return 265
            Case 110
                Return 400
            Case 180
                Return 550
            Case 220
                Return 730
            Case 270
                Return 730
            Case 370
                Return 1000
            Case 450
                Return 1170
            Case 600
                Return 1650
            Case 770
                Return 2000
            Case 900
                Return 2740
            Case 1100
                Return 2740

        End Select
        ' An unlisted code returns Nothing, so a caller that converts the result to Double gets 0
        ' rather than an error.
        Return Nothing
    End Function
End Module
