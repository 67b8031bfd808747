<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class SearchOrderDetails
    Inherits Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchOrderDetails, SearchOrderDetails.DetailsClass)

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Shared Function CreateInstance() As SearchOrderDetails
        Return New SearchOrderDetails
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private Sub New()
        MyBase.New("LightSwitchApplication:SearchOrderDetails")
        Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrderDetails, SearchOrderDetails.DetailsClass).Initialize(Me)
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private ReadOnly Property Application() As Global.LightSwitchApplication.Application
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            Return CType(CType(MyBase.Details, Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property OrderDetails() As Microsoft.LightSwitch.Framework.Client.VisualCollection(Of OrderDetail)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrderDetails, SearchOrderDetails.DetailsClass).GetValue(Of OrderDetail)(Me, DetailsClass.PropertySetProperties.OrderDetails)
        End Get
    End Property


    <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrderDetails, SearchOrderDetails.DetailsClass, SearchOrderDetails.DetailsClass.PropertySet, SearchOrderDetails.DetailsClass.CommandSet, SearchOrderDetails.DetailsClass.MethodSet)

        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __SearchOrderDetailsEntry As New Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrderDetails, SearchOrderDetails.DetailsClass).Entry( _
            AddressOf __SearchOrderDetails_InvokeInitializeDataWorkspace, AddressOf __SearchOrderDetails_InvokeSavingEvent, AddressOf __SearchOrderDetails_InvokeSavedEvent, AddressOf __SearchOrderDetails_InvokeClosingEvent, AddressOf __SearchOrderDetails_InvokeCreated, AddressOf __SearchOrderDetails_InvokeActivated, AddressOf __SearchOrderDetails_InvokeSaveErrorEvent)

        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _OrderDetails As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrderDetails, SearchOrderDetails.DetailsClass, OrderDetail).Data

        Shared Sub New()
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrderDetails, SearchOrderDetails.DetailsClass, OrderDetail).Entry = SearchOrderDetails.DetailsClass.PropertySetProperties.OrderDetails
        End Sub

        Private Shared Sub __SearchOrderDetails_InvokeInitializeDataWorkspace(ByVal s As SearchOrderDetails, ByVal saveChangesTo As System.Collections.Generic.List(Of Microsoft.LightSwitch.IDataService))

        End Sub

        Private Shared Function __SearchOrderDetails_InvokeSavingEvent(ByVal s As SearchOrderDetails) As Boolean
            Dim handled As Boolean = False

            Return handled
        End Function

        Private Shared Sub __SearchOrderDetails_InvokeSavedEvent(ByVal s As SearchOrderDetails)

        End Sub

        Private Shared Function __SearchOrderDetails_InvokeClosingEvent(ByVal s As SearchOrderDetails) As Boolean
            Dim handled As Boolean = False

            Return handled
        End Function

        Private Shared Sub __SearchOrderDetails_InvokeCreated(ByVal s As SearchOrderDetails)

        End Sub

        Private Shared Sub __SearchOrderDetails_InvokeActivated(ByVal s As SearchOrderDetails)

        End Sub

        Private Shared Function __SearchOrderDetails_InvokeSaveErrorEvent(ByVal s As SearchOrderDetails, ByVal ex As System.Exception) As Boolean
            Dim handled As Boolean = False

            Return handled
        End Function

        Public Sub New()

        End Sub

        Public Shadows ReadOnly Property Properties() As SearchOrderDetails.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        Public Shadows ReadOnly Property Commands() As SearchOrderDetails.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods() As SearchOrderDetails.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property

        Private Function OrderDetailsQuery() As Microsoft.LightSwitch.IDataServiceQueryable

            Return Microsoft.LightSwitch.DataServiceQueryable.Include(Microsoft.LightSwitch.DataServiceQueryable.Include(CType(Me.Screen.DataWorkspace.ApplicationData.OrderDetails, Microsoft.LightSwitch.IDataServiceQueryable(Of OrderDetail)), "Product"), "OrderHeader")
        End Function

        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of SearchOrderDetails, SearchOrderDetails.DetailsClass)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub

            Public ReadOnly Property OrderDetails() As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrderDetails, SearchOrderDetails.DetailsClass, OrderDetail)
                Get
                    Return CType(MyBase.GetItem(SearchOrderDetails.DetailsClass.PropertySetProperties.OrderDetails), Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrderDetails, SearchOrderDetails.DetailsClass, OrderDetail))
                End Get
            End Property


        End Class

        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class CommandSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of SearchOrderDetails, SearchOrderDetails.DetailsClass)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub

        End Class

        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
        Public NotInheritable Class MethodSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of SearchOrderDetails, SearchOrderDetails.DetailsClass)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub

        End Class


        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend NotInheritable Class PropertySetProperties

            Public Shared ReadOnly OrderDetails As New Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrderDetails, SearchOrderDetails.DetailsClass, OrderDetail).Entry("OrderDetails",  AddressOf _OrderDetails_Stub,  AddressOf _OrderDetails_Validate,  AddressOf _OrderDetails_CreateQuery,  AddressOf _OrderDetails_SelectionChanged,  AddressOf _OrderDetails_OnCollectionChanged,  AddressOf _OrderDetails_OnLoaded)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub

            Private Shared Sub _OrderDetails_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of SearchOrderDetails.DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrderDetails, SearchOrderDetails.DetailsClass, OrderDetail).Data), ByVal d As SearchOrderDetails.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._OrderDetails, sf)
            End Sub
            Private Shared Sub _OrderDetails_Validate(ByVal s As SearchOrderDetails, ByVal r As Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)

            End Sub
            Private Shared Function _OrderDetails_CreateQuery(ByVal d As SearchOrderDetails.DetailsClass, ByVal args() As Object) As Microsoft.LightSwitch.IDataServiceQueryable

                Return d.OrderDetailsQuery()
            End Function
            Private Shared Sub _OrderDetails_SelectionChanged(ByVal s As SearchOrderDetails)
            End Sub
            Private Shared Sub _OrderDetails_OnCollectionChanged(ByVal s As SearchOrderDetails, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            Private Shared Sub _OrderDetails_OnLoaded(ByVal s As SearchOrderDetails, ByVal succeeded As Boolean)

            End Sub

        End Class


        <ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Never)> _
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
