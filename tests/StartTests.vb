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

    ''' <summary>
    ''' The views are laid out for the engine control's own size: as the form is shown (under Mono
    ''' the control gets its width after the form's last Resize), and when the control alone changes.
    ''' </summary>
    <Fact>
    Public Sub TheViewsFollowTheEngineControlsSize()
        Dim Check As Action = Sub()
                                  Assert.Equal(Main.DGE.Width - 2, UpperRightSurface.Location.Right)
                                  Assert.Equal(Main.DGE.Height - 2, LowerRightSurface.Location.Bottom)
                              End Sub
        Run(Sub()
                Assert.True(Main.QuadToolStripMenuItem.Checked)
                Check()
                Main.MainSplit.SplitterDistance -= 100
            End Sub)
        Try
            Run(Check)
        Finally
            Run(Sub() Main.MainSplit.SplitterDistance += 100)
        End Try
    End Sub

    <Fact>
    Public Sub SavingWithoutAWorldSaysSo()
        Run(Sub() World = Nothing)
        Assert.Equal({"There is no world to save."}, Messages(Sub() Main.SaveToolStripMenuItem.PerformClick()))
    End Sub
End Class
