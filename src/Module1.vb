''' <summary>
''' Holds program-wide shared variables and a helper that swaps ASCII double quotes for fullwidth
''' ones before text is written out.
''' </summary>
Friend Module Module1
    Public strMsg As String = "メッセージ"
    Public dat_Now As DateTime
    Public dat_Now2 As DateTime
    ''' <summary>
    ''' An upper bound of 50 gives 51 slots, indices 0 through 50, and strMemo has the same size.
    ''' </summary>
    Public Tane(50) As String
    Public strTane_set As String
    Public strMemo(50) As String
    Public blnFrag_f5 As Boolean
    Public blnFrag_Tim As Boolean
    Public strUke As String

    ''' <summary>
    ''' Input は文字の中の " を読めず後の項目がずれるので、書く前に全角の＂にする。
    ''' </summary>
    Public Function fucZenkakuQuote(ByVal str As String) As String
        Return str.Replace(""""c, ChrW(&HFF02))
    End Function
End Module
