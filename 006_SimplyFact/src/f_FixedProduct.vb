' Declares an empty product form class that imports the product data types.
Imports SimplyFact.MyIceCat

Public Class f_FixedProduct

End Class
