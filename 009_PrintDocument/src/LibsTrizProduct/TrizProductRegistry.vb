' Declares Friend helpers keyed by a product name and an item name, one taking a value and one
' returning a string.
Namespace LibsTrizProduct
Module TrizProductRegistry
    Friend Sub setInfoValue(ByVal productName As String, ByVal itemName As String, ByVal itemValue As String)
    End Sub
    Friend Function getInfoValue(ByVal productName As String, ByVal itemName As String) As String
        Return ""
    End Function
End Module
End Namespace
