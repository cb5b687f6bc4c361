' Holds a single private flag that no code shown here reads.
Option Strict On


Public NotInheritable Class StateHolder
    Private changeCurrencyBoolean As Boolean
End Class
