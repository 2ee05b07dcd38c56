' Declares the public class cfax, which has no members, with the conexiones namespace imported.
Imports Simply.SimplyFact.conexiones

Public Class cfax

End Class
