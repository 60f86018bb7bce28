''' <summary>
''' The exchange with the unit, behind the adapter's driver.
''' </summary>
Public Class ExchangeTests
    Inherits WindowTest

    <Fact>
    Public Sub IdentificationGivesNameAndVersionsAsText()
        AVR_FT_Connect()
        AVR_SetRTS(0)
        ' AVR_ReadDeviceIdent releases the reset itself, so it works after SetRTS(0); the FTD2XX
        ' unit answers 205, 1, 0, 2, 1, 1, 2, giving "1.0", "2.1" and "0102".
        AVR_ReadDeviceIdent()

        Assert.Equal(0, comErr)
        Assert.Equal({"PPV-RZ3", "1.0", "2.1", "0102"}, {AvrDeviceVerTxt, AvrBootVer, AvrSoftwareVer, AvrDataVer})
    End Sub

    <Fact>
    Public Sub AUnitHeldInResetGivesComErrAndFullLengthText()
        AVR_FT_Connect()
        AVR_SetRTS(0)
        ' While RTS is low the unit hears nothing, so the write times out with no reply.
        AVR_WriteEeprom(1)
        Assert.Equal(1, comErr)

        ' ReadAllEep(69) stops after its first failed read yet pads its text to 2 × (69 − 9) = 120
        ' digits.
        Assert.Equal(120, ReadAllEep(69).Length)
        Assert.Equal(1, comErr)
    End Sub

    <Fact>
    Public Sub WrittenBytesAreReadBackFromAddressNine()
        AVR_FT_Connect()
        AVR_SetRTS(1)
        AVR_SetAddress(9)
        For Each data As Byte In {&HAB, &H1, &H7F}
            AVR_WriteEeprom(data)
        Next

        Assert.StartsWith("AB017F", ReadAllEep(69))
        Assert.Equal(0, comErr)
    End Sub

    <Fact>
    Public Sub NoAdapterGivesComErr()
        Environment.SetEnvironmentVariable("DALVELIN_STUB_ADAPTER", "0")
        AVR_FT_Connect()

        Assert.Equal({1, 0}, {comErr, ftConnectStatus})
    End Sub

End Class
