''' <summary>
''' Card number check (prefix and length of the brand, Luhn check digit) and the MD5 hash that
''' the payment profiles keep of their passkey.
''' </summary>
Public Class CreditCardUtility

    Public Shared Function IsValidNumber(ByVal number As String, ByVal type As CreditCardTypeType) As Boolean
        If number Is Nothing Then Return False
        number = number.Replace(" ", "").Replace("-", "")
        If number.Length = 0 OrElse Not number.All(Function(c) Char.IsDigit(c)) Then Return False

        Dim prefixes() As String
        Dim lengths() As Integer
        Select Case type
            Case CreditCardTypeType.Visa
                prefixes = {"4"} : lengths = {13, 16}
            Case CreditCardTypeType.MasterCard
                prefixes = {"51", "52", "53", "54", "55"} : lengths = {16}
            Case CreditCardTypeType.Discover
                prefixes = {"6011", "65"} : lengths = {16}
            Case CreditCardTypeType.Amex
                prefixes = {"34", "37"} : lengths = {15}
            Case CreditCardTypeType.Switch
                prefixes = {"4903", "4905", "4911", "4936", "564182", "633110", "6333", "6759"} : lengths = {16, 18, 19}
            Case CreditCardTypeType.Solo
                prefixes = {"6334", "6767"} : lengths = {16, 18, 19}
            Case Else
                Return False
        End Select
        If Not prefixes.Any(Function(p) number.StartsWith(p)) Then Return False
        If Not lengths.Contains(number.Length) Then Return False

        ' Luhn: from the right, every second digit is doubled (less 9 when over 9); the sum must
        ' end in 0.
        Dim sum As Integer = 0
        For i As Integer = 0 To number.Length - 1
            Dim d As Integer = AscW(number(number.Length - 1 - i)) - AscW("0"c)
            If i Mod 2 = 1 Then
                d *= 2
                If d > 9 Then d -= 9
            End If
            sum += d
        Next
        Return sum Mod 10 = 0
    End Function

    Public Shared Function MD5(ByVal text As String) As String
        Using h = System.Security.Cryptography.MD5.Create()
            Dim hash() As Byte = h.ComputeHash(System.Text.Encoding.UTF8.GetBytes(If(text, "")))
            Return String.Concat(hash.Select(Function(b) b.ToString("x2")))
        End Using
    End Function
End Class
