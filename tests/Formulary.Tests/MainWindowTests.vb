Imports Xunit

Public Class MainWindowTests
    ''' <summary>
    ''' Capacitors is an empty category, so the tree must also show a category that holds no
    ''' Devices.
    ''' </summary>
    Const Sample As String = "<Formulary><Resistors>{0}{1}<SMD>{2}</SMD></Resistors><Capacitors/></Formulary>"

    <Fact>
    Public Sub StartShowsTheCategoryTreeOfTheFile()
        Using space As New Workspace(String.Format(Sample, Workspace.Device("R1"), "", ""))
            Dim tree As New List(Of String)
            ' Application.Run blocks until the main window closes, so a step reads the tree while
            ' it runs and the last step closes the window.
            space.Drive(Sub() Global.Formulary.My.MyProject.Application.Run(New String() {}),
                        Sub() tree = space.Categories(),
                        Sub() space.Main.Close())
            Assert.Equal({"Formulary", "Formulary/Resistors", "Formulary/Resistors/SMD", "Formulary/Capacitors"}, tree)
        End Using
    End Sub

    <Fact>
    Public Sub SelectingACategoryListsItsItemsAndARowMakesItTheOneToEdit()
        Using space As New Workspace(String.Format(Sample, Workspace.Device("R1"), Workspace.Device("R2"), Workspace.Device("R3")))
            space.Browse("/Formulary/Resistors")
            ' R3 sits inside SMD, and drawgrid takes only the Devices directly inside Resistors.
            Assert.Equal({"R1", "R2"}, space.Rows())
            ' drawgrid clears the selection, so no item is the one to edit yet.
            Assert.Equal("", space.Main.origindata)
            space.Main.DataGridView1.Rows(1).Selected = True
            Assert.Equal("/Formulary/Resistors/Device[2]", space.Main.origindata)
            Assert.Equal("/Formulary/Resistors", space.Main.newcategory)
            Assert.Equal("/Formulary/Resistors", space.Main.addnewcategory)
        End Using
    End Sub
End Class
