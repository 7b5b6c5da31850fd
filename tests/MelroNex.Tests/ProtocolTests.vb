''' <summary>
''' Checks, without any instrument, the bytes a Modbus read-word frame sends and the reply length it
''' expects, and which instrument models each kind of memory-map page accepts.
''' </summary>
Public Class ProtocolTests

    <Fact>
    Public Sub ReadFrameCarriesTheModbusCrcLowByteFirst()
        Dim frame As New CFrameModbus(CommType.Rs232)
        frame.ReadWord(1S, &HBS)
        ' Unit 1, function 3, register 0x000B, one word: CRC-16/Modbus 0xC8F4, sent F4 C8.
        Assert.Equal(New Byte() {1, 3, 0, &HB, 0, 1, &HF5, &HC8}, frame.SendingFrame)
        ' A function-3 reply for one word is unit, function, byte count, two data bytes and two
        ' CRC bytes, seven in all.
        Assert.Equal(7, frame.BytesToReceive)
    End Sub

    <Fact>
    Public Sub MemoryMapsServeOnlyTheirInstrumentFamily()
        Dim ePage As New CMemoryMap(&HE02DUS, 9, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX_TRX_LSY, 0)
        Dim tfPage As New CMemoryMap(&H20B2S, 6, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
        Dim trx As New CInstrBaseInfo(CShort(CInstrBaseInfo.MainModuleModel.TRX))
        Dim tf1 As New CInstrBaseInfo(CShort(CInstrBaseInfo.MainModuleModel.TF1))
        Assert.True(ePage.VerifyCompatibility(trx))
        Assert.False(ePage.VerifyCompatibility(tf1))
        Assert.True(tfPage.VerifyCompatibility(tf1))
        Assert.False(tfPage.VerifyCompatibility(trx))
    End Sub
End Class
