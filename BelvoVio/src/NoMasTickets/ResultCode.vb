Namespace NoMasTickets

    '''<summary>Códigos de resultado de No Más Tickets (ResultType.ResultCode), los mismos que la venta y la
    '''devolución comparan como números (0, -1, 1 a 5).</summary>
    Public Enum ResultCode
        OK = 0
        [Error] = -1
        SessionError = 1
        UserExist = 2
        UserEmailNotFound = 3
        TicketExistsForUser = 4
        KeyError = 5
    End Enum

End Namespace
