Module validation
    ''' <summary>
    ''' True for an address of the form name@domain.tld: one "@", no spaces, a dot in the domain.
    ''' </summary>
    Friend Function IsValidEmailFormat(s As String) As Boolean
        Return s IsNot Nothing AndAlso System.Text.RegularExpressions.Regex.IsMatch(s, "^[^@\s]+@[^@\s]+\.[^@\s.]+$")
    End Function
End Module
