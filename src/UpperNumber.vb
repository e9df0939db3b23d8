''' <summary>
''' Writes an amount in words for the receipt: English capitals, or Chinese financial numerals. The
''' callers add the currency words themselves.
''' </summary>
Module UpperNumber

    Dim EnglishOnes() As String = {"", "ONE", "TWO", "THREE", "FOUR", "FIVE", "SIX", "SEVEN", "EIGHT", "NINE", "TEN", "ELEVEN", "TWELVE", "THIRTEEN", "FOURTEEN", "FIFTEEN", "SIXTEEN", "SEVENTEEN", "EIGHTEEN", "NINETEEN"}
    Dim EnglishTens() As String = {"", "", "TWENTY", "THIRTY", "FORTY", "FIFTY", "SIXTY", "SEVENTY", "EIGHTY", "NINETY"}
    Dim EnglishGroups() As String = {"", " THOUSAND", " MILLION", " BILLION", " TRILLION", " QUADRILLION", " QUINTILLION"}

    ''' <summary>
    ''' 1 to 99 in words, for example 45 gives "FORTY FIVE". Zero gives "".
    ''' </summary>
    Function NumberToUpper(ByVal Number As Integer) As String
        If Number < 20 Then Return EnglishOnes(Number)
        Return Trim(EnglishTens(Number \ 10) & " " & EnglishOnes(Number Mod 10))
    End Function

    ''' <summary>
    ''' A whole amount in words, without AND: "1234" gives "ONE THOUSAND TWO HUNDRED THIRTY FOUR".
    ''' </summary>
    Function ChangeAmountToUpperE(ByVal AmountStr As String) As String
        Dim Amount As Long = CLng(AmountStr)
        Dim Words As String = ""
        Dim Group As Integer = 0
        Do While Amount > 0
            Dim Part As Integer = CInt(Amount Mod 1000)
            If Part > 0 Then
                Dim PartWords As String = NumberToUpper(Part Mod 100)
                If Part >= 100 Then PartWords = Trim(EnglishOnes(Part \ 100) & " HUNDRED " & PartWords)
                Words = Trim(PartWords & EnglishGroups(Group) & " " & Words)
            End If
            Amount \= 1000
            Group += 1
        Loop
        Return Words
    End Function

    ''' <summary>
    ''' Traditional Chinese financial numerals: "1005" gives "壹仟零伍".
    ''' </summary>
    Function ChangeAmountToUpperT(ByVal AmountStr As String) As String
        Return ChineseUpper(CLng(AmountStr), "零壹貳參肆伍陸柒捌玖拾佰仟萬億")
    End Function

    ''' <summary>
    ''' Simplified Chinese financial numerals: "1005" gives "壹仟零伍".
    ''' </summary>
    Function ChangeAmountToUpperS(ByVal AmountStr As String) As String
        Return ChineseUpper(CLng(AmountStr), "零壹贰叁肆伍陆柒捌玖拾佰仟万亿")
    End Function

    ''' <summary>
    ''' Signs holds the ten digits, then 拾佰仟, then the group units 萬 and 億. A place skipped
    ''' between two written digits, or at the head of a lower group, gives one 零.
    ''' </summary>
    Private Function ChineseUpper(ByVal Amount As Long, ByVal Signs As String) As String
        If Amount >= 100000000 Then Return ChineseUpper(Amount \ 100000000, Signs) & Signs(14) & ChineseRest(Amount Mod 100000000, 10000000, Signs)
        If Amount >= 10000 Then Return ChineseUpper(Amount \ 10000, Signs) & Signs(13) & ChineseRest(Amount Mod 10000, 1000, Signs)
        Dim Words As String = ""
        Dim Skipped As Boolean = False
        For Place As Integer = 3 To 0 Step -1
            Dim Digit As Integer = CInt((Amount \ CLng(10 ^ Place)) Mod 10)
            If Digit = 0 Then
                Skipped = (Words <> "")
            Else
                If Skipped Then Words &= Signs(0)
                Skipped = False
                Words &= Signs(Digit) & If(Place > 0, Signs(9 + Place), "")
            End If
        Next
        Return Words
    End Function

    Private Function ChineseRest(ByVal Rest As Long, ByVal Lead As Long, ByVal Signs As String) As String
        If Rest = 0 Then Return ""
        If Rest < Lead Then Return Signs(0) & ChineseUpper(Rest, Signs)
        Return ChineseUpper(Rest, Signs)
    End Function

End Module
