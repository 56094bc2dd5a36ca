' Exposes native entry points of PLC64.DLL through Declare statements. They read and write single
' values or byte ranges selected by type, number and block number, transfer whole blocks as Short
' or Byte arrays, swap byte order and convert between float formats. Declare statements inside a
' class are implicitly Shared, so these can be called without an instance. BytesToString is an
' instance helper that turns a zero-terminated byte buffer into a string.
Option Strict Off
Option Explicit On
Namespace SPSimPC_Bsp
Public Class PLC64

    '***********************************************************************

    '* Lesen der Ar-Operanden
    Declare Function ReadVal Lib "PLC64.DLL" (ByVal Typ As Integer, ByVal nr As Integer, ByVal DBNr As Integer, ByVal size As Integer, ByRef val As Integer) As Integer
    ''' <summary>
    ''' ReadVal hands its value back through a ByRef argument, while WriteVal takes it by value;
    ''' both also return an Integer from the DLL.
    ''' </summary>
    Declare Function WriteVal Lib "PLC64.DLL" (ByVal Typ As Integer, ByVal nr As Integer, ByVal DBNr As Integer, ByVal size As Integer, ByVal val As Integer) As Integer

    Declare Function ReadVals Lib "PLC64.DLL" (ByVal Typ As Integer, ByVal nr As Integer, ByVal DBNr As Integer, ByVal size As Integer, ByVal Vals() As Byte) As Integer
    Declare Function WriteVals Lib "PLC64.DLL" (ByVal Typ As Integer, ByVal nr As Integer, ByVal DBNr As Integer, ByVal size As Integer, ByVal Vals() As Byte) As Integer

    '* Lesen/Schreiben S5 Bausteine
    Declare Function ReadDB Lib "PLC64.DLL" (ByVal nr As Integer, ByVal Baustein() As Short, ByRef Anzahl As Integer, ByVal Synchron As Integer) As Integer
    Declare Function WriteDB Lib "PLC64.DLL" (ByVal nr As Integer, ByVal Baustein() As Short, ByRef Anzahl As Integer, ByVal Synchron As Integer) As Integer
    Declare Function ReadDB_S7 Lib "PLC64.DLL" (ByVal nr As Integer, ByVal Baustein() As Byte, ByRef Anzahl As Integer) As Integer
    Declare Function WriteDB_S7 Lib "PLC64.DLL" (ByVal nr As Integer, ByVal Baustein() As Byte, ByRef Anzahl As Integer) As Integer


    '* Hilfsfunktionen
    Declare Function ChangeShortLOHI Lib "PLC64.DLL" (ByVal val As Short) As Short
    Declare Function ChangeLongLOHI Lib "PLC64.DLL" (ByVal val As Integer) As Integer
    Declare Function IEEEtoMC5 Lib "PLC64.DLL" (ByVal FloatVal As Single) As Integer
    Declare Function MC5toIEEE Lib "PLC64.DLL" (ByVal MC5Val As Integer) As Single
    Declare Function FloatToMC5 Lib "PLC64.DLL" (ByVal FloatVal As Single, ByRef MC5Val As Integer) As Short
    Declare Function MC5ToFloat Lib "PLC64.DLL" (ByVal MC5Val As Integer, ByRef FloatVal As Single) As Short
    Declare Function DLLtyp Lib "PLC64.DLL" () As Integer

    Public Function BytesToString(ByVal Str1() As Byte) As String
        Dim i As Integer
        Dim ReturnVal As String
        i = 0
        ReturnVal = ""
        ' The loop stops at the first zero byte, which is not copied. The array must contain one,
        ' or indexing past its end raises IndexOutOfRangeException. For {72, 105, 0} the loop runs
        ' twice and yields Chr(72) & Chr(105).
        While Str1(i) <> 0
            ReturnVal = ReturnVal + Chr(Str1(i))
            i = i + 1
        End While
        BytesToString = ReturnVal
    End Function

End Class
End Namespace
