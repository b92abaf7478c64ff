Public Class Smoke
    <Fact>
    Public Sub Registry_stand_in_reads_what_it_wrote()
        Assert.True(DayZ_Server_Controlcenter.Tools.RegWrite("HKEY_CURRENT_USER\Software\Smoke\V", "1.5"))
        Assert.Equal("1.5", DayZ_Server_Controlcenter.Tools.RegRead("HKEY_CURRENT_USER\Software\Smoke\V"))
    End Sub
End Class
