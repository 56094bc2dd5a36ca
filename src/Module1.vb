' Declares two native DLL functions that convert between 32-bit Integer and Single values.
Option Explicit On 

Namespace SPSimPC_Bsp
Module Module1

    Public Declare Function LongToFloat Lib "416util.dll" (ByVal longval As Integer) As Single
    Public Declare Function FloatToLong Lib "416util.dll" (ByVal value As Single) As Integer
End Module
End Namespace
