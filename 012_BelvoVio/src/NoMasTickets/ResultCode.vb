Namespace NoMasTickets

    '''<summary>Códigos de resultado de No Más Tickets (ResultType.ResultCode).</summary>
    Public Enum ResultCode
        OK = 0
        [Error] = 1
        SessionError = 2
        UserExist = 3
        UserEmailNotFound = 4
        TicketExistsForUser = 5
        KeyError = 6
    End Enum

End Namespace
