''' <summary>
''' Opens from the menu only for users holding Can_Add_Employees.
''' </summary>
Public Class CreateNewEmployee

    Private Sub CreateNewEmployee_InitializeDataWorkspace(ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        ' Employees live in NorthwindData, so the screen saves that data source.
        saveChangesTo.Add(Me.DataWorkspace.NorthwindData)
        Me.EmployeeProperty = New Employee()
    End Sub

    Private Sub CreateNewEmployee_Saved()
        ' False closes without prompting to save.
        Me.Close(False)
        Me.Application.ShowDefaultScreen(Me.EmployeeProperty)
    End Sub

End Class
