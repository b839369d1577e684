Public Class MainWindowTests
    <Fact>
    Public Sub MainWindowOpensWithItsTabsAndMenu()
        Using form = ShownForm()
            Application.DoEvents()
            Assert.True(form.Visible)
            Assert.Equal(2, form.TabControl1.TabPages.Count)
            Assert.Equal("Formation", form.TabControl1.TabPages(1).Text)
            Dim menu = form.MenuStrip1.Items.Cast(Of ToolStripMenuItem)().First()
            Assert.Equal({"OpenToolStripMenuItem", "SaveToolStripMenuItem", "CloseToolStripMenuItem"},
                         menu.DropDownItems.OfType(Of ToolStripMenuItem)().Select(Function(i) i.Name).ToArray())
            Assert.NotNull(form.Icon)
            Assert.NotNull(form.Panel9.BackgroundImage)
        End Using
    End Sub
End Class
