''' <summary>
''' Defines the application's permission names as string constants, each built as a prefix, a colon
''' and the permission's own name, so code that checks or grants a permission can use the constant
''' instead of retyping the text. The Add, Delete, Edit and View constants cover employees,
''' customers, orders, order details, products and invoices, alongside the security administration
''' permission. AllPermissions does not build its list from these constants; it hands back the
''' collection held by the LightSwitch ApplicationPermissions class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
<System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Module Permissions

#Region "Generated Permission Names"
    ''' <summary>
    ''' The permission name for security administration.
    ''' </summary>
    Public Const SecurityAdministration As String = "Microsoft.LightSwitch.Security:SecurityAdministration"

    ''' <summary>
    ''' Permissions are told apart only by their string values, so renaming a constant is harmless,
    ''' while changing its text makes it differ from every place that still uses the old string.
    ''' </summary>
    Public Const Can_Add_Employees As String = "LightSwitchApplication:Can_Add_Employees"

    Public Const Can_Delete_Employees As String = "LightSwitchApplication:Can_Delete_Employees"

    Public Const Can_Edit_Employees As String = "LightSwitchApplication:Can_Edit_Employees"

    Public Const Can_View_Customers As String = "LightSwitchApplication:Can_View_Customers"

    Public Const Can_Add_Customers As String = "LightSwitchApplication:Can_Add_Customers"

    Public Const Can_Delete_Customers As String = "LightSwitchApplication:Can_Delete_Customers"

    Public Const Can_Edit_Customers As String = "LightSwitchApplication:Can_Edit_Customers"

    Public Const Can_View_Orders As String = "LightSwitchApplication:Can_View_Orders"

    Public Const Can_Add_Orders As String = "LightSwitchApplication:Can_Add_Orders"

    Public Const Can_Delete_Orders As String = "LightSwitchApplication:Can_Delete_Orders"

    Public Const Can_Edit_Orders As String = "LightSwitchApplication:Can_Edit_Orders"

    Public Const Can_View_OrderDetails As String = "LightSwitchApplication:Can_View_OrderDetails"

    Public Const Can_Add_OrderDetails As String = "LightSwitchApplication:Can_Add_OrderDetails"

    Public Const Can_Delete_OrderDetails As String = "LightSwitchApplication:Can_Delete_OrderDetails"

    Public Const Can_Edit_OrderDetails As String = "LightSwitchApplication:Can_Edit_OrderDetails"

    Public Const Can_View_Products As String = "LightSwitchApplication:Can_View_Products"

    Public Const Can_Add_Products As String = "LightSwitchApplication:Can_Add_Products"

    Public Const Can_Edit_Products As String = "LightSwitchApplication:Can_Edit_Products"

    Public Const Can_Delete_Products As String = "LightSwitchApplication:Can_Delete_Products"

    Public Const Can_View_Invoices As String = "LightSwitchApplication:Can_View_Invoices"

    Public Const Can_Add_Invoices As String = "LightSwitchApplication:Can_Add_Invoices"

    Public Const Can_Edit_Invoices As String = "LightSwitchApplication:Can_Edit_Invoices"

    Public Const Can_Delete_Invoices As String = "LightSwitchApplication:Can_Delete_Invoices"

    ''' <summary>
    ''' Declaration order has no effect, so this View constant works the same although it sits apart
    ''' from the other employee constants.
    ''' </summary>
    Public Const Can_View_Employees As String = "LightSwitchApplication:Can_View_Employees"

    ''' <summary>
    ''' All permissions defined for the application.
    ''' </summary>
    Public ReadOnly Property AllPermissions As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Get
            ' The collection comes straight from the LightSwitch security class, so its contents
            ' are whatever that class holds rather than a list assembled from the constants above.
            Return Microsoft.LightSwitch.Security.ApplicationPermissions.AllPermissions
        End Get
    End Property

#End Region
End Module
