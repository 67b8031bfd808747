
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class CustomerDetail
    Inherits Microsoft.LightSwitch.Framework.Client.ScreenObject(Of CustomerDetail, CustomerDetail.DetailsClass)
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private Sub New(ByVal CustomerId As Integer)
        MyBase.New("LightSwitchApplication:CustomerDetail")
        Me.CustomerId = CustomerId
        Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerDetail, CustomerDetail.DetailsClass).Initialize(Me)
    End Sub
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function CreateInstance(ByVal CustomerId As Integer) As CustomerDetail
        Return New CustomerDetail(CustomerId)
    End Function
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property [Application]() As Global.LightSwitchApplication.Application
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            Return CType(CType(Me.Details,Global.Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace,Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Customer() As Global.LightSwitchApplication.Customer
        Get
            Return Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerDetail, CustomerDetail.DetailsClass).GetValue(Of Global.LightSwitchApplication.Customer)(Me, CustomerDetail.DetailsClass.PropertySetProperties.Customer)
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property CustomerId() As Integer
        Get
            Return Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerDetail, CustomerDetail.DetailsClass).GetValue(Of Integer)(Me, CustomerDetail.DetailsClass.PropertySetProperties.CustomerId)
        End Get
        Set
            Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerDetail, CustomerDetail.DetailsClass).SetValue(Of Integer)(Me, CustomerDetail.DetailsClass.PropertySetProperties.CustomerId, value)
        End Set
    End Property
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Private Sub Customer_Loaded(ByVal succeeded As Boolean)
        Me.SetDisplayNameFromEntity(Me.Customer)
    End Sub
    
    '''<Summary>
    ''' This code will be executed when the Customer property is
    ''' changed.
    '''</Summary>
    Private Sub Customer_Changed()
        Me.SetDisplayNameFromEntity(Me.Customer)
    End Sub
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Private Sub CustomerDetail_Saved()
        Me.SetDisplayNameFromEntity(Me.Customer)
    End Sub
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerDetail, CustomerDetail.DetailsClass, CustomerDetail.DetailsClass.PropertySet, CustomerDetail.DetailsClass.CommandSet, CustomerDetail.DetailsClass.MethodSet)
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __CustomerDetailEntry As Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerDetail, CustomerDetail.DetailsClass).Entry
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Customer As Microsoft.LightSwitch.Details.Framework.Client.ScreenReferenceProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Global.LightSwitchApplication.Customer).Data
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _CustomerId As Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Integer).Data
        
        Shared Sub New()
            __CustomerDetailEntry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerDetail, CustomerDetail.DetailsClass).Entry( _
                    AddressOf __CustomerDetail_InvokeInitializeDataWorkspace, _
                    AddressOf __CustomerDetail_InvokeSavingEvent, _
                    AddressOf __CustomerDetail_InvokeSavedEvent, _
                    AddressOf __CustomerDetail_InvokeClosingEvent, _
                    AddressOf __CustomerDetail_InvokeCreated, _
                    AddressOf __CustomerDetail_InvokeActivated, _
                    AddressOf __CustomerDetail_InvokeSaveErrorEvent)
            Dim customerEntry As Microsoft.LightSwitch.Details.Framework.Client.ScreenReferenceProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Global.LightSwitchApplication.Customer).Entry = Global.LightSwitchApplication.CustomerDetail.DetailsClass.PropertySetProperties.Customer
        End Sub
        
        Private Shared Sub __CustomerDetail_InvokeInitializeDataWorkspace(ByVal s As CustomerDetail, ByVal saveChangesTo As System.Collections.Generic.List(Of Microsoft.LightSwitch.IDataService))
        End Sub
        
        Private Shared Function __CustomerDetail_InvokeSavingEvent(ByVal s As CustomerDetail) As Boolean
            Dim cancel As Boolean = False
            Return cancel
        End Function
        
        Private Shared Sub __CustomerDetail_InvokeSavedEvent(ByVal s As CustomerDetail)
            s.CustomerDetail_Saved()
        End Sub
        
        Private Shared Function __CustomerDetail_InvokeClosingEvent(ByVal s As CustomerDetail) As Boolean
            Dim cancel As Boolean = False
            Return cancel
        End Function
        
        Private Shared Sub __CustomerDetail_InvokeCreated(ByVal s As CustomerDetail)
        End Sub
        
        Private Shared Sub __CustomerDetail_InvokeActivated(ByVal s As CustomerDetail)
        End Sub
        
        Private Shared Function __CustomerDetail_InvokeSaveErrorEvent(ByVal s As CustomerDetail, ByVal ex As System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<Summary>
        ''' Use the Properties property to access and control contained properties.
        '''</Summary>
        Public Shadows ReadOnly Property Properties() As CustomerDetail.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        '''<Summary>
        ''' Use the Commands property to access and control commands.
        '''</Summary>
        Public Shadows ReadOnly Property Commands() As CustomerDetail.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        '''<Summary>
        ''' Use the methods property to access and control methods.
        '''</Summary>
        Public Shadows ReadOnly Property Methods() As CustomerDetail.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        '''<Summary>
        ''' Loads the customer whose Id is the screen's CustomerId parameter.
        '''</Summary>
        Private Function CustomerQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Dim id As Integer = Me.Screen.CustomerId
            Return Me.Screen.DataWorkspace.ApplicationData.Customers.Where(Function(c As Global.LightSwitchApplication.Customer) c.Id = id)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of CustomerDetail, CustomerDetail.DetailsClass)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            Public ReadOnly Property Customer() As Microsoft.LightSwitch.Details.Framework.Client.ScreenReferenceProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Global.LightSwitchApplication.Customer)
                Get
                    Return CType(Me.GetItem(DetailsClass.PropertySetProperties.Customer),Microsoft.LightSwitch.Details.Framework.Client.ScreenReferenceProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Global.LightSwitchApplication.Customer))
                End Get
            End Property
            
            Public ReadOnly Property CustomerId() As Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Integer)
                Get
                    Return CType(Me.GetItem(DetailsClass.PropertySetProperties.CustomerId),Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Integer))
                End Get
            End Property
        End Class
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class CommandSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of CustomerDetail, CustomerDetail.DetailsClass)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
        End Class
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Public NotInheritable Class MethodSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of CustomerDetail, CustomerDetail.DetailsClass)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
        End Class
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly Customer As Microsoft.LightSwitch.Details.Framework.Client.ScreenReferenceProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Global.LightSwitchApplication.Customer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenReferenceProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Global.LightSwitchApplication.Customer).Entry("Customer", AddressOf _Customer_Stub, _
                    AddressOf _Customer_Validate, _
                    AddressOf _Customer_CreateQuery, _
                    AddressOf _Customer_OnValueChanged, _
                    AddressOf _Customer_OnLoaded)
            
            Public Shared ReadOnly CustomerId As Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Integer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Integer).Entry("CustomerId", False, _
                    AddressOf _CustomerId_Stub, _
                    AddressOf _CustomerId_Validate, _
                    AddressOf _CustomerId_OnValueChanged)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            Private Shared Sub _Customer_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Global.LightSwitchApplication.CustomerDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenReferenceProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Global.LightSwitchApplication.Customer).Data), ByVal d As Global.LightSwitchApplication.CustomerDetail.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Customer, sf)
            End Sub
            
            Private Shared Sub _Customer_Validate(ByVal s As Global.LightSwitchApplication.CustomerDetail, ByVal r As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Customer_CreateQuery(ByVal d As Global.LightSwitchApplication.CustomerDetail.DetailsClass, ByVal args() As Object) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return d.CustomerQuery()
            End Function
            
            Private Shared Sub _Customer_OnValueChanged(ByVal s As Global.LightSwitchApplication.CustomerDetail)
                s.Customer_Changed()
            End Sub
            
            Private Shared Sub _Customer_OnLoaded(ByVal s As CustomerDetail, ByVal succeeded As Boolean)
                s.Customer_Loaded(succeeded)
            End Sub
            
            Private Shared Sub _CustomerId_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Global.LightSwitchApplication.CustomerDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CustomerDetail, CustomerDetail.DetailsClass, Integer).Data), ByVal d As Global.LightSwitchApplication.CustomerDetail.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._CustomerId, sf)
            End Sub
            
            Private Shared Sub _CustomerId_Validate(ByVal s As Global.LightSwitchApplication.CustomerDetail, ByVal r As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Sub _CustomerId_OnValueChanged(ByVal s As Global.LightSwitchApplication.CustomerDetail)
            End Sub
        End Class
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class CommandSetProperties
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
        End Class
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class MethodSetProperties
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
        End Class
    End Class
End Class
