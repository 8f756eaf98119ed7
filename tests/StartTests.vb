Public Class StartTests
    <Fact>
    Public Sub TheEditorStartsTheEngineItsArtAndTheRenderLoop()
        Run(Sub()
                Assert.True(Model_NotFound > 0)
                Assert.True(Main.Model_Cursor > 0 AndAlso Main.Model_Cursor <> Model_NotFound)
                Assert.Equal(32L, Toolbar_Height)
                Assert.True(Main.tmrRender.Enabled)
            End Sub)
        WaitForRedraw()
    End Sub

    <Fact>
    Public Sub SavingWithoutAWorldSaysSo()
        Run(Sub() World = Nothing)
        Assert.Equal({"There is no world to save."}, Messages(Sub() Main.SaveToolStripMenuItem.PerformClick()))
    End Sub
End Class
