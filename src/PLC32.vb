' Declares entry points into the native PLC32.DLL for reading and writing PLC data areas and data
' blocks, and for converting byte order and float formats; the class adds a helper that turns a
' zero-terminated byte buffer into a String.
Option Compare Text
Option Strict Off
Option Explicit On

Namespace SPSimPC_Bsp

Public Class PLC32

    ' Data im A-Bereich x.0 bis x.7
    Public Declare Function ReadVal Lib "PLC32.DLL" (ByVal Typ As Integer, ByVal nr As Integer, ByVal DBNr As Integer, ByVal size As Integer, ByRef val As Integer) As Integer
    Public Declare Function WriteVal Lib "PLC32.DLL" (ByVal Typ As Integer, ByVal nr As Integer, ByVal DBNr As Integer, ByVal size As Integer, ByVal val As Integer) As Integer
    ' Datenfelder
    Public Declare Function ReadVals Lib "PLC32.DLL" (ByVal Typ As Integer, ByVal nr As Integer, ByVal DBNr As Integer, ByVal size As Integer, ByRef Vals As Byte) As Integer
    Public Declare Function WriteVals Lib "PLC32.DLL" (ByVal Typ As Integer, ByVal nr As Integer, ByVal DBNr As Integer, ByVal size As Integer, ByRef Vals As Byte) As Integer
    ' Bloecke
    Public Declare Function ReadDB Lib "PLC32.DLL" (ByVal nr As Integer, ByRef Baustein As Short, ByRef Anzahl As Integer, ByVal Synchron As Integer) As Integer
    Public Declare Function WriteDB Lib "PLC32.DLL" (ByVal nr As Integer, ByRef Baustein As Short, ByRef Anzahl As Integer, ByVal Synchron As Integer) As Integer
    ' Daten im MB-Bereich LW0 bis LW254
    Public Declare Function ReadDB_S7 Lib "PLC32.DLL" (ByVal nr As Integer, ByRef Baustein As Byte, ByRef Anzahl As Integer) As Integer
    Public Declare Function WriteDB_S7 Lib "PLC32.DLL" (ByVal nr As Integer, ByRef Baustein As Byte, ByRef Anzahl As Integer) As Integer
    Public Declare Function ChangeShortLOHI Lib "PLC32.DLL" (ByVal val As Short) As Short
    Public Declare Function ChangeLongLOHI Lib "PLC32.DLL" (ByVal val As Integer) As Integer
    Public Declare Function IEEEtoMC5 Lib "PLC32.DLL" (ByVal FloatVal As Single) As Integer
    Public Declare Function MC5toIEEE Lib "PLC32.DLL" (ByVal MC5Val As Integer) As Single
    ''' <summary>
    ''' Unlike IEEEtoMC5, this one delivers the converted value through MC5Val and returns a
    ''' separate Short.
    ''' </summary>
    Public Declare Function FloatToMC5 Lib "PLC32.DLL" (ByVal FloatVal As Single, ByRef MC5Val As Integer) As Short
    Public Declare Function MC5ToFloat Lib "PLC32.DLL" (ByVal MC5Val As Integer, ByRef FloatVal As Single) As Short
    Public Declare Function DLLtyp Lib "PLC32.DLL" () As Integer

    ''' <summary>
    ''' Appends Chr of each byte until a zero byte or the array's end, so {72,105,0,65} yields "Hi"
    ''' and an empty array yields "".
    ''' </summary>
    Public Function BytesToString(ByRef Str1 As Byte()) As String
        Dim i As Integer = 0
        Dim ReturnStr As String = ""
        ' AndAlso checks the index before Str1(i) is read, so a buffer with no zero byte ends at
        ' its last element instead of throwing.
        While (i < Str1.Length AndAlso Str1(i) <> 0)
            ReturnStr = ReturnStr + Chr(Str1(i))
            i += 1
        End While
        BytesToString = ReturnStr
    End Function
End Class
End Namespace
