''' <summary>
''' Shows the main window and checks that it has its title, window and notify icons, record button
''' image and player, then the six tab captions after the first tab, exactly one File menu entry in
''' the menu strip, and the panel background.
''' </summary>
Public Class MainWindowTests
    Inherits WindowTest

    <Fact>
    Public Sub MainWindowOpensWithItsControlsAndResources()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   Assert.True(main.Visible)
                   Assert.Equal("星光网络视听机", main.Text)
                   Assert.NotNull(main.Icon)
                   Assert.NotNull(main.NotifyIcon.Icon)
                   Assert.NotNull(main.btnRecord.Image)
                   Assert.NotNull(main.Player)
                   Dim tabs As TabControl = DirectCast(main.tabStationList.Parent, TabControl)
                   Assert.Equal({"中国电台", "国际电台", "中国电视", "国际电视", "收藏", "历史"},
                                tabs.TabPages.Cast(Of TabPage)().Skip(1).Select(Function(page) page.Text.Trim()).ToArray())
                   Assert.Equal(1, main.MenuStrip.Items.Cast(Of ToolStripItem)().Count(Function(item) item Is main.mnuFile))
                   Assert.NotNull(main.Panel1.BackgroundImage)
               End Sub)
    End Sub

End Class
