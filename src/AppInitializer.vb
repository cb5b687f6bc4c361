''' <summary>
''' Holds the product name as one shared constant for the whole program.
''' </summary>
Module AppInitializer
    Public Const gstrPRODUCTNAME As String = "FX News alert"
End Module
