<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class SearchOrdersFromTheUSA

    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass)

#Region "Generated Code"

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Private Sub New()
            MyBase.New("LightSwitchApplication:SearchOrdersFromTheUSA")
            Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass).Initialize(Me)
        End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Shared Function CreateInstance() As SearchOrdersFromTheUSA
        Return New SearchOrdersFromTheUSA
    End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Private ReadOnly Property Application() As Global.LightSwitchApplication.Application
            Get
                Return Global.LightSwitchApplication.Application.Current
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Private ReadOnly Property DataWorkspace() As DataWorkspace
            Get
                Return CType(CType(MyBase.Details, Global.Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, DataWorkspace)
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public ReadOnly Property OrdersFromTheUnitedStatesQuery() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of OrderHeader)
            Get
                Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass).GetValue(Of OrderHeader)(Me, DetailsClass.PropertySetProperties.OrdersFromTheUnitedStatesQuery)
            End Get
        End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass, SearchOrdersFromTheUSA.DetailsClass.PropertySet, SearchOrdersFromTheUSA.DetailsClass.CommandSet, SearchOrdersFromTheUSA.DetailsClass.MethodSet)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Private Shared ReadOnly __SearchOrdersFromTheUSAEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass).Entry

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Private _OrdersFromTheUnitedStatesQuery As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass, OrderHeader).Data

            Shared Sub New() 

                __SearchOrdersFromTheUSAEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass).Entry(AddressOf __SearchOrdersFromTheUSA_InvokeInitializeDataWorkspace, AddressOf __SearchOrdersFromTheUSA_InvokeSavingEvent, AddressOf __SearchOrdersFromTheUSA_InvokeSavedEvent, AddressOf __SearchOrdersFromTheUSA_InvokeClosingEvent, AddressOf __SearchOrdersFromTheUSA_InvokeCreated, AddressOf __SearchOrdersFromTheUSA_InvokeActivated, AddressOf __SearchOrdersFromTheUSA_InvokeSaveErrorEvent)

                Dim noOp1 As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass, OrderHeader).Entry = DetailsClass.PropertySetProperties.OrdersFromTheUnitedStatesQuery

            End Sub

        '
        ' Event registration method signatures
        '
            Private Shared Sub __SearchOrdersFromTheUSA_InvokeInitializeDataWorkspace(ByVal s As SearchOrdersFromTheUSA, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))

            End Sub
            Private Shared Function __SearchOrdersFromTheUSA_InvokeSavingEvent(ByVal s As SearchOrdersFromTheUSA) As Boolean
                Dim result As Boolean = False
                
                Return result
            End Function
            Private Shared Sub __SearchOrdersFromTheUSA_InvokeSavedEvent(ByVal s As SearchOrdersFromTheUSA)

            End Sub
            Private Shared Function __SearchOrdersFromTheUSA_InvokeClosingEvent(ByVal s As SearchOrdersFromTheUSA) As Boolean
                Dim result As Boolean = False
                
                Return result
            End Function
            Private Shared Sub __SearchOrdersFromTheUSA_InvokeCreated(ByVal s As SearchOrdersFromTheUSA)

            End Sub
            Private Shared Sub __SearchOrdersFromTheUSA_InvokeActivated(ByVal s As SearchOrdersFromTheUSA)

            End Sub
            Private Shared Function __SearchOrdersFromTheUSA_InvokeSaveErrorEvent(ByVal s As SearchOrdersFromTheUSA, ByVal ex As Global.System.Exception) As Boolean
                Dim result As Boolean = False
                
                Return result
            End Function

            Public Sub New()

            End Sub
            Public Shadows ReadOnly Property Properties() As DetailsClass.PropertySet
                Get
                    Return MyBase.Properties
                End Get
            End Property
            Public Shadows ReadOnly Property Commands() As DetailsClass.CommandSet
                Get
                    Return MyBase.Commands
                End Get
            End Property
            Public Shadows ReadOnly Property Methods() As DetailsClass.MethodSet
                Get
                    Return MyBase.Methods
                End Get
            End Property

        Private Function OrdersFromTheUnitedStatesQueryQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Return Global.Microsoft.LightSwitch.DataServiceQueryable.Include(Of OrderHeader)(Global.Microsoft.LightSwitch.DataServiceQueryable.Include(Of OrderHeader)(Me.Screen.DataWorkspace.ApplicationData.OrdersFromTheUnitedStatesQuery(), "Customer"), "Invoice")
        End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public NotInheritable Class PropertySet
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass)

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub
            Public ReadOnly Property OrdersFromTheUnitedStatesQuery() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass, OrderHeader)
                Get
                    Return CType(MyBase.GetItem(DetailsClass.PropertySetProperties.OrdersFromTheUnitedStatesQuery), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass, OrderHeader))
                End Get
            End Property
        End Class

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass)

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub
        End Class

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public NotInheritable Class MethodSet
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass)

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub
        End Class

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Friend NotInheritable Class PropertySetProperties

            Public Shared ReadOnly OrdersFromTheUnitedStatesQuery As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass, OrderHeader).Entry =
                    New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass, OrderHeader).Entry("OrdersFromTheUnitedStatesQuery",
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass, OrderHeader).Data)(AddressOf _OrdersFromTheUnitedStatesQuery_Stub),
                        AddressOf _OrdersFromTheUnitedStatesQuery_Validate,
                        AddressOf _OrdersFromTheUnitedStatesQuery_CreateQuery,
                        AddressOf _OrdersFromTheUnitedStatesQuery_SelectionChanged,
                        AddressOf _OrdersFromTheUnitedStatesQuery_OnCollectionChanged,
                        AddressOf _OrdersFromTheUnitedStatesQuery_OnLoaded)

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub

            Private Shared Sub _OrdersFromTheUnitedStatesQuery_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersFromTheUSA, SearchOrdersFromTheUSA.DetailsClass, OrderHeader).Data), ByVal d As DetailsClass, ByVal sf As Object)

                c.Invoke(d, d._OrdersFromTheUnitedStatesQuery, sf)

            End Sub

            Private Shared Sub _OrdersFromTheUnitedStatesQuery_Validate(ByVal s As SearchOrdersFromTheUSA, ByVal r As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)

            End Sub

            Private Shared Function _OrdersFromTheUnitedStatesQuery_CreateQuery(ByVal d As DetailsClass, ByVal args As Object()) As Global.Microsoft.LightSwitch.IDataServiceQueryable

                Return d.OrdersFromTheUnitedStatesQueryQuery()

            End Function

            Private Shared Sub _OrdersFromTheUnitedStatesQuery_SelectionChanged(ByVal s As SearchOrdersFromTheUSA)

            End Sub

            Private Shared Sub _OrdersFromTheUnitedStatesQuery_OnCollectionChanged(ByVal s As SearchOrdersFromTheUSA, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)

            End Sub

            Private Shared Sub _OrdersFromTheUnitedStatesQuery_OnLoaded(ByVal s As SearchOrdersFromTheUSA, ByVal succeeded As Boolean)

            End Sub
        End Class
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Friend NotInheritable Class CommandSetProperties

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub
        End Class
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Friend NotInheritable Class MethodSetProperties

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub
        End Class

    End Class

#End Region

End Class
