' Lists six card brands, valued 0 to 5 in declaration order.
Imports System.Data.SqlClient
Imports System.Data.OleDb


Public Enum CreditCardTypeType
    ''' <summary>
    ''' An uninitialized value of this enum reads as Visa.
    ''' </summary>
    Visa
    MasterCard
    Discover
    Amex
    [Switch]
    Solo
End Enum
