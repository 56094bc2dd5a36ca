''' <summary>
''' Exercises the SPS, PLC32 and PLC64 libraries directly, without the form. SPS calls return data
''' through ByRef arguments and signal failure with SPSException, while a PLC32 call returns an
''' integer that the tests treat as success when it is nonzero.
''' </summary>
Public Class LibraryTests
    <Fact>
    Public Sub SPSValuesWrittenReadBack()
        Dim value As Integer
        SPS.WriteVal(77, 200, 0, 32, &H12345678)
        SPS.ReadVal(77, 200, 0, 32, value)
        Assert.Equal(&H12345678, value)

        SPS.WriteVals(65, 300, 0, 3, New Byte() {7, 8, 9})
        Dim vals(2) As Byte
        SPS.ReadVals(65, 300, 0, 3, vals)
        Assert.Equal(New Byte() {7, 8, 9}, vals)

        Dim block As Byte() = {1, 2, 3}
        Dim count As Integer = 3
        ' count is passed by reference: set to 1000 before the read, it comes back as 256, the
        ' block length; after a failed read it comes back as 0.
        SPS.WriteDB_S7(20, block, count)
        Dim whole(255) As Byte
        count = 1000
        SPS.ReadDB_S7(20, whole, count)
        Assert.Equal(256, count)
        Assert.Equal(New Byte() {1, 2, 3, 0}, whole.Take(4).ToArray())
        Assert.Equal(2, SPS.DLLtyp())
    End Sub

    <Fact>
    Public Sub SPSBlockOfWordsReadsBackInThePLCsByteOrder()
        ' Each word is byte-swapped before writing, so the second word, read as 16 bits at byte 2
        ' of DB 21, yields &H5678.
        Dim words As Short() = {SPS.ChangeShortLOHI(&H1234S), SPS.ChangeShortLOHI(&H5678S)}
        Dim count As Integer = 4
        SPS.WriteDB(21, words, count, 0)
        Dim value As Integer
        SPS.ReadVal(66, 2, 21, 16, value)
        Assert.Equal(&H5678, value)

        Dim back(127) As Short
        count = 256
        SPS.ReadDB(21, back, count, 1)
        Assert.Equal(256, count)
        ' Swapping each returned word again restores the values that were written.
        Assert.Equal(&H1234S, SPS.ChangeShortLOHI(back(0)))
        Assert.Equal(&H5678S, SPS.ChangeShortLOHI(back(1)))
    End Sub

    <Fact>
    Public Sub SPSFailedCallThrowsSPSException()
        Dim value As Integer
        ' Each call uses an address, area or DB number that the library rejects, and each has to
        ' raise SPSException rather than return a code.
        Assert.Throws(Of SPSException)(Sub() SPS.ReadVal(77, 1024, 0, 8, value))
        Assert.Throws(Of SPSException)(Sub() SPS.WriteVal(66, 0, 0, 8, 1))
        Assert.Throws(Of SPSException)(Sub() SPS.WriteVals(84, 0, 0, 1, New Byte() {1}))
        Dim count As Integer = 10
        Assert.Throws(Of SPSException)(Sub() SPS.ReadDB_S7(256, New Byte(255) {}, count))
        Assert.Equal(0, count)
    End Sub

    <Fact>
    Public Sub ConversionsOfFloatsAndByteOrder()
        ' The pairs are asserted in both directions, so IEEEtoMC5 and MC5toIEEE round-trip these
        ' three values exactly.
        Assert.Equal(&H1400000, SPS.IEEEtoMC5(1.0F))
        Assert.Equal(&H1C00000, SPS.IEEEtoMC5(-1.0F))
        Assert.Equal(&H7640000, SPS.IEEEtoMC5(100.0F))
        Assert.Equal(1.0F, SPS.MC5toIEEE(&H1400000))
        Assert.Equal(-1.0F, SPS.MC5toIEEE(&H1C00000))
        Assert.Equal(100.0F, SPS.MC5toIEEE(&H7640000))
        Assert.Equal(&H78563412, SPS.ChangeLongLOHI(&H12345678))
    End Sub

    <Fact>
    Public Sub PLC32WritesAndReadsFromABuffersFirstElement()
        Dim buffer As Byte() = {4, 5, 6}
        ' Only the first element is passed by reference, and the call reads or writes three bytes
        ' starting there, so the whole array round-trips.
        Assert.NotEqual(0, PLC32.WriteVals(77, 400, 0, 3, buffer(0)))
        Dim back(2) As Byte
        Assert.NotEqual(0, PLC32.ReadVals(77, 400, 0, 3, back(0)))
        Assert.Equal(buffer, back)
        Assert.Equal(1, PLC32.DLLtyp())
    End Sub

    <Fact>
    Public Sub BytesToStringEndsAtTheZeroOrTheBuffersEnd()
        Assert.Equal("Hi", New PLC32().BytesToString(New Byte() {72, 105, 0, 65}))
        Assert.Equal("Hi", New PLC64().BytesToString(New Byte() {72, 105, 0, 65}))
        Assert.Equal("Hi", New PLC32().BytesToString(New Byte() {72, 105}))
    End Sub
End Class
