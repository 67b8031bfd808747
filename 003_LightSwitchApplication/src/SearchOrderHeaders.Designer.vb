<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class SearchOrderHeaders
    Inherits Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass)

    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function CreateInstance() As SearchOrderHeaders
        Return New SearchOrderHeaders
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private Sub New()
        MyBase.New("LightSwitchApplication:SearchOrderHeaders")
        Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass).Initialize(Me)
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private ReadOnly Property Application() As Global.LightSwitchApplication.Application
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            Return CType(CType(MyBase.Details, Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property Orders() As Microsoft.LightSwitch.Framework.Client.VisualCollection(Of OrderHeader)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass).GetValue(Of OrderHeader)(Me, DetailsClass.PropertySetProperties.Orders)
        End Get
    End Property


    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass, SearchOrderHeaders.DetailsClass.PropertySet, SearchOrderHeaders.DetailsClass.CommandSet, SearchOrderHeaders.DetailsClass.MethodSet)

        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __SearchOrderHeadersEntry As New Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass).Entry( _
            AddressOf __SearchOrderHeaders_InvokeInitializeDataWorkspace, AddressOf __SearchOrderHeaders_InvokeSavingEvent, AddressOf __SearchOrderHeaders_InvokeSavedEvent, AddressOf __SearchOrderHeaders_InvokeClosingEvent, AddressOf __SearchOrderHeaders_InvokeCreated, AddressOf __SearchOrderHeaders_InvokeActivated, AddressOf __SearchOrderHeaders_InvokeSaveErrorEvent)

        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Orders As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass, OrderHeader).Data

        Shared Sub New()
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass, OrderHeader).Entry = SearchOrderHeaders.DetailsClass.PropertySetProperties.Orders
        End Sub

        Private Shared Sub __SearchOrderHeaders_InvokeInitializeDataWorkspace(ByVal s As SearchOrderHeaders, ByVal saveChangesTo As System.Collections.Generic.List(Of Microsoft.LightSwitch.IDataService))

        End Sub

        Private Shared Function __SearchOrderHeaders_InvokeSavingEvent(ByVal s As SearchOrderHeaders) As Boolean
            Dim handled As Boolean = False

            Return handled
        End Function

        Private Shared Sub __SearchOrderHeaders_InvokeSavedEvent(ByVal s As SearchOrderHeaders)

        End Sub

        Private Shared Function __SearchOrderHeaders_InvokeClosingEvent(ByVal s As SearchOrderHeaders) As Boolean
            Dim handled As Boolean = False

            Return handled
        End Function

        Private Shared Sub __SearchOrderHeaders_InvokeCreated(ByVal s As SearchOrderHeaders)

        End Sub

        Private Shared Sub __SearchOrderHeaders_InvokeActivated(ByVal s As SearchOrderHeaders)

        End Sub

        Private Shared Function __SearchOrderHeaders_InvokeSaveErrorEvent(ByVal s As SearchOrderHeaders, ByVal ex As System.Exception) As Boolean
            Dim handled As Boolean = False

            Return handled
        End Function

        Public Sub New()

        End Sub

        Public Shadows ReadOnly Property Properties() As SearchOrderHeaders.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        Public Shadows ReadOnly Property Commands() As SearchOrderHeaders.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods() As SearchOrderHeaders.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property

        Private Function OrdersQuery() As Microsoft.LightSwitch.IDataServiceQueryable

            Return Microsoft.LightSwitch.DataServiceQueryable.Include(Microsoft.LightSwitch.DataServiceQueryable.Include(CType(Me.Screen.DataWorkspace.ApplicationData.OrderHeaders, Microsoft.LightSwitch.IDataServiceQueryable(Of OrderHeader)), "Customer"), "Invoice")
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub

            Public ReadOnly Property Orders() As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass, OrderHeader)
                Get
                    Return CType(MyBase.GetItem(SearchOrderHeaders.DetailsClass.PropertySetProperties.Orders), Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass, OrderHeader))
                End Get
            End Property


        End Class

        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
        Public NotInheritable Class CommandSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub

        End Class

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
        Public NotInheritable Class MethodSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub

        End Class


        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
        Friend NotInheritable Class PropertySetProperties

            Public Shared ReadOnly Orders As New Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass, OrderHeader).Entry("Orders",  AddressOf _Orders_Stub,  AddressOf _Orders_Validate,  AddressOf _Orders_CreateQuery,  AddressOf _Orders_SelectionChanged,  AddressOf _Orders_OnCollectionChanged,  AddressOf _Orders_OnLoaded)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub

            Private Shared Sub _Orders_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of SearchOrderHeaders.DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrderHeaders, SearchOrderHeaders.DetailsClass, OrderHeader).Data), ByVal d As SearchOrderHeaders.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Orders, sf)
            End Sub
            Private Shared Sub _Orders_Validate(ByVal s As SearchOrderHeaders, ByVal r As Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)

            End Sub
            Private Shared Function _Orders_CreateQuery(ByVal d As SearchOrderHeaders.DetailsClass, ByVal args() As Object) As Microsoft.LightSwitch.IDataServiceQueryable

                Return d.OrdersQuery()
            End Function
            Private Shared Sub _Orders_SelectionChanged(ByVal s As SearchOrderHeaders)
            End Sub
            Private Shared Sub _Orders_OnCollectionChanged(ByVal s As SearchOrderHeaders, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            Private Shared Sub _Orders_OnLoaded(ByVal s As SearchOrderHeaders, ByVal succeeded As Boolean)

            End Sub

        End Class


        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend NotInheritable Class CommandSetProperties

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub

        End Class


        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend NotInheritable Class MethodSetProperties

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub

        End Class

    End Class
End Class
