''' <summary>
''' Checks, inside the Run callback, one stored settings value and that two session keys are
''' registered.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartLoadsSettingsAndRegistersSessionKeys()
        Run(Sub()
                ' Rows(5) is the sixth row, since row indexes start at zero.
                Assert.Equal("3.02", dsSettings.Tables(0).Rows(5)("Value"))
                Assert.True(Session.ContainsKey("HiddenPower"))
                Assert.True(Session.ContainsKey("EditMyPokemon"))
            End Sub)
    End Sub
End Class
