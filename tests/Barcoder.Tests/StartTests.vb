''' <summary>
''' Main, Help and closing the label generator.
''' </summary>
Public Class StartTests
    Inherits FormTests

    <Fact>
    Public Sub StartDisablesMainAndOpensValidation()
        Dim main = Shown(Forms.Main)
        main.btnStart.PerformClick()
        ' DoEvents pumps pending messages so the state left by the click is settled before it is
        ' checked.
        Application.DoEvents()
        Assert.False(main.Enabled)
        Assert.True(Forms.Validation.Visible)
        Forms.Validation.Close()
        ' Closing Validation must re-enable Main; otherwise Main stays disabled after every Start.
        Assert.True(main.Enabled)
    End Sub

    <Fact>
    Public Sub SettingsOpensConfig()
        Shown(Forms.Main).btnSettings.PerformClick()
        Assert.True(Forms.Config.Visible)
    End Sub

    <Fact>
    Public Sub HelpOpensHelp()
        Shown(Forms.LabelGenerator).btnHelp.PerformClick()
        Assert.True(Forms.fHelp.Visible)
    End Sub

    <Fact>
    Public Sub ClosingAsksAndShowsMainAgain()
        Dim generator = Shown(Forms.LabelGenerator)
        ' The result must equal a one-element array holding the prompt, so Close raises exactly
        ' one question; answering No cancels the close and the generator stays shown.
        Assert.Equal({"Sure You Want To Exit?"}, Answering(DialogResult.No, AddressOf generator.Close))
        Assert.True(generator.Visible)
        Answering(DialogResult.Yes, AddressOf generator.Close)
        Assert.False(generator.Visible)
        Assert.True(Forms.Main.Visible)
    End Sub
End Class
