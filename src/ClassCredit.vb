' Holds only public fields with no logic of its own, and each field starts at zero until something
' assigns it.
Partial Public Class ClassCredit
    Public CountPerPaid As Integer
    Public CreditSum As Decimal
    Public PercentSt As Decimal
    ''' <summary>
    ''' Unlike most fields here this is Double, so in Visual Basic any arithmetic that mixes it with
    ''' the Decimal fields is done in Double.
    ''' </summary>
    Public ValuePaid As Double
    Public PercentSum As Decimal
    Public PercentOnly As Decimal
    Public OneCom As Decimal
    Public RegCom As Decimal
    Public FirstPaid As Decimal
    Public RemPaid As Decimal
    Public EffPaid As Decimal
    Public EffKoef As Double
    Public Effi As Decimal
End Class
