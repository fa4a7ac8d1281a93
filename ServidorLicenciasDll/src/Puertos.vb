''' <summary>
''' Numbers the two transport protocols, TCP as 1 and UDP as 2.
''' </summary>
Public Enum Puertos
    TCP = 1
    UDP = 2
End Enum
