''' <summary>
''' Slika must be set before frmSlika opens, because its Load reads it.
''' </summary>
Module Promenljive

    'U okviru modula definišemo i sve promenljive i one, koje dele promenljive među formama, a 
    'podešavaju se u jednoj formi (programu), a koriste u drugoj. Ovo se naročito odnosi na pojedina 
    'stanja u programu, koja uslovljavaju šta i u kojoj formi treba da se pokrene...

    Public Slika As String
    Public Ikonica As String

    Public Dir As String
    Public DataDir As String

End Module
