''' <summary>
''' Elozetes asks the insurer for a quote, Kotvenyesit issues the policy.
''' </summary>
Public Enum ObtevioSendingType
    Elozetes
    Kotvenyesit
End Enum
