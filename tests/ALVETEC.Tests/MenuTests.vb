''' <summary>
''' Checks the menu's navigation: each of the six drill buttons sets koumoku, shows its own drill
''' under the button's caption and hides the menu, Button7 opens Form5, and Form6's Button1 returns
''' to the menu.
''' </summary>
Public Class MenuTests
    Inherits ProgramTest

    <Fact>
    Public Sub EachMenuButtonOpensItsForm()
        Dim menu = Program.Forms.Form1
        Dim drills As Form() = {Program.Forms.Form2, Program.Forms.Form3, Program.Forms.Form4, Program.Forms.Form8, Program.Forms.Form9, Program.Forms.Form10}
        For i = 1 To 6
            ' The menu is shown again on each pass because a click hides it.
            menu.Show()
            Dim button = CType(menu.Controls("Button" & i), Button)
            button.PerformClick()
            Assert.Equal("wariai" & i, koumoku)
            Assert.True(drills(i - 1).Visible)
            Assert.Equal(button.Text, drills(i - 1).Text)
            Assert.False(menu.Visible)
            drills(i - 1).Hide()
        Next
        menu.Show()
        menu.Button7.PerformClick()
        Assert.True(Program.Forms.Form5.Visible)
        Assert.False(menu.Visible)
    End Sub

    <Fact>
    Public Sub BackToTheMenuFromTheRecordTable()
        Program.Forms.Form6.Show()
        Program.Forms.Form6.Button1.PerformClick()
        Assert.True(Program.Forms.Form1.Visible)
        Assert.False(Program.Forms.Form6.Visible)
    End Sub
End Class
