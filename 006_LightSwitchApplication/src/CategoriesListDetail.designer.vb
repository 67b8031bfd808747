Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Presentation
Imports Microsoft.LightSwitch.Presentation.Framework



'''<summary>
''' Screen properties and methods are defined in the Details object
''' instance per interactive screen.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class CategoriesListDetail
    Inherits Microsoft.LightSwitch.Framework.Client.ScreenObject(Of CategoriesListDetail, CategoriesListDetail.DetailsClass)
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:CategoriesListDetail")
        Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CategoriesListDetail, CategoriesListDetail.DetailsClass).Initialize(Me)
    End Sub
    
    '''<summary>
    ''' Creates a new instance of this screen class.
    ''' It is called by the LightSwitch runtime.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As CategoriesListDetail
        Return New CategoriesListDetail
    End Function
    
    ''' <summary>
    ''' Access the application root coordination object for this application.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property Application() As LightSwitchApplication.Application
        Get
            Return LightSwitchApplication.Application.Current
        End Get
    End Property
    
    '''<summary>
    ''' Access the DataWorkspace for this screen to read and write
    ''' application data.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property DataWorkspace() As LightSwitchApplication.DataWorkspace
        Get
            Return CType(CType(MyBase.Details, Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, LightSwitchApplication.DataWorkspace)
        End Get
    End Property
    
    '''<summary>
    ''' Categories property
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property Categories() As Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Category)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CategoriesListDetail, CategoriesListDetail.DetailsClass).GetValue(Of Category)(Me, DetailsClass.PropertySetProperties.Categories)
        End Get
    End Property
    
    '''<summary>
    ''' Products property
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property Products() As Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Product)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CategoriesListDetail, CategoriesListDetail.DetailsClass).GetValue(Of Product)(Me, DetailsClass.PropertySetProperties.Products)
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CategoriesListDetail, DetailsClass, DetailsClass.PropertySet, DetailsClass.CommandSet, DetailsClass.MethodSet)
        
        Shared Sub New()
            Dim m0 = New System.Action(Of CategoriesListDetail, System.Collections.Generic.List(Of Microsoft.LightSwitch.IDataService))(AddressOf __CategoriesListDetail_InvokeInitializeDataWorkspace)
            Dim m1 = New System.Func(Of CategoriesListDetail, Boolean)(AddressOf __CategoriesListDetail_InvokeSavingEvent)
            Dim m2 = New System.Action(Of CategoriesListDetail)(AddressOf __CategoriesListDetail_InvokeSavedEvent)
            Dim m3 = New System.Func(Of CategoriesListDetail, Boolean)(AddressOf __CategoriesListDetail_InvokeClosingEvent)
            Dim m4 = New System.Action(Of CategoriesListDetail)(AddressOf __CategoriesListDetail_InvokeCreated)
            Dim m5 = New System.Action(Of CategoriesListDetail)(AddressOf __CategoriesListDetail_InvokeActivated)
            Dim m6 = New System.Func(Of CategoriesListDetail, System.Exception, Boolean)(AddressOf __CategoriesListDetail_InvokeSaveErrorEvent)
            __CategoriesListDetailEntry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CategoriesListDetail, DetailsClass).Entry(m0, m1, m2, m3, m4, m5, m6)
            Dim m7 = DetailsClass.PropertySetProperties.Categories
        End Sub
        
        Private Shared Sub __CategoriesListDetail_InvokeInitializeDataWorkspace(ByVal s As CategoriesListDetail, ByVal saveChangesTo As System.Collections.Generic.List(Of Microsoft.LightSwitch.IDataService))

        End Sub

        Private Shared Function __CategoriesListDetail_InvokeSavingEvent(ByVal s As CategoriesListDetail) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function

        Private Shared Sub __CategoriesListDetail_InvokeSavedEvent(ByVal s As CategoriesListDetail)

        End Sub

        Private Shared Function __CategoriesListDetail_InvokeClosingEvent(ByVal s As CategoriesListDetail) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function

        Private Shared Sub __CategoriesListDetail_InvokeCreated(ByVal s As CategoriesListDetail)

        End Sub

        Private Shared Sub __CategoriesListDetail_InvokeActivated(ByVal s As CategoriesListDetail)

        End Sub

        Private Shared Function __CategoriesListDetail_InvokeSaveErrorEvent(ByVal s As CategoriesListDetail, ByVal ex As System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __CategoriesListDetailEntry As Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CategoriesListDetail, DetailsClass).Entry
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Categories As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Category).Data
        
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Products As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Product).Data
        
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
        
        ''' <summary>
        ''' Defines the data source for the Categories screen collection.
        ''' </summary>
        Private Function CategoriesQuery() As Microsoft.LightSwitch.IDataServiceQueryable
            Return Me.Screen.DataWorkspace.NorthwindData.Categories
        End Function
        
        ''' <summary>
        ''' Defines the data source for the Products screen collection.
        ''' </summary>
        Private Function ProductsQuery() As Microsoft.LightSwitch.IDataServiceQueryable
            If (Me.Screen.Categories.SelectedItem Is Nothing) Then
                Return Nothing
            End If
            Dim _loader As Microsoft.LightSwitch.IDataServiceQueryable(Of Product) = CType(CType(Me.Screen.Categories.SelectedItem.Details.Properties.Products, Microsoft.LightSwitch.Details.ILoadableProperty).Loader, Microsoft.LightSwitch.IDataServiceQueryable(Of Product))
            If (_loader Is Nothing) Then
                Return Nothing
            End If
            Return _loader
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of CategoriesListDetail, DetailsClass)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' Provides access to the Categories property.
            ''' </summary>
            Public ReadOnly Property Categories() As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Category)
                Get
                    Return CType(MyBase.GetItem(DetailsClass.PropertySetProperties.Categories), Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Category))
                End Get
            End Property
            
            ''' <summary>
            ''' Provides access to the Products property.
            ''' </summary>
            Public ReadOnly Property Products() As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Product)
                Get
                    Return CType(MyBase.GetItem(DetailsClass.PropertySetProperties.Products), Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Product))
                End Get
            End Property
        End Class
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class CommandSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of CategoriesListDetail, DetailsClass)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
        End Class
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class MethodSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of CategoriesListDetail, DetailsClass)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
        End Class
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly Categories As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Category).Entry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Category).Entry("Categories", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Category).Data)(AddressOf _Categories_Stub), AddressOf _Categories_Validate, AddressOf _Categories_CreateQuery, AddressOf _Categories_SelectionChanged, AddressOf _Categories_OnCollectionChanged, AddressOf _Categories_OnLoaded)
            
            Public Shared ReadOnly Products As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Product).Entry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Product).Entry("Products", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Product).Data)(AddressOf _Products_Stub), AddressOf _Products_Validate, AddressOf _Products_CreateQuery, AddressOf _Products_SelectionChanged, AddressOf _Products_OnCollectionChanged, AddressOf _Products_OnLoaded)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            Private Shared Sub _Categories_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Category).Data), ByVal d As DetailsClass, ByVal sf As System.Object)
                c(d, d._Categories, sf)
            End Sub
            
            Private Shared Sub _Categories_Validate(ByVal s As CategoriesListDetail, ByVal r As Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
                
            End Sub
            
            Private Shared Function _Categories_CreateQuery(ByVal d As DetailsClass, ByVal args As System.Object()) As Microsoft.LightSwitch.IDataServiceQueryable
                Return d.CategoriesQuery
            End Function
            
            Private Shared Sub _Categories_SelectionChanged(ByVal s As CategoriesListDetail)
                
            End Sub
            
            Private Shared Sub _Categories_OnCollectionChanged(ByVal s As CategoriesListDetail, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
                
            End Sub
            
            Private Shared Sub _Categories_OnLoaded(ByVal s As CategoriesListDetail, ByVal succeeded As Boolean)
                
            End Sub
            
            Private Shared Sub _Products_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CategoriesListDetail, DetailsClass, Product).Data), ByVal d As DetailsClass, ByVal sf As System.Object)
                c(d, d._Products, sf)
            End Sub
            
            Private Shared Sub _Products_Validate(ByVal s As CategoriesListDetail, ByVal r As Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
                
            End Sub
            
            Private Shared Function _Products_CreateQuery(ByVal d As DetailsClass, ByVal args As System.Object()) As Microsoft.LightSwitch.IDataServiceQueryable
                Return d.ProductsQuery
            End Function
            
            Private Shared Sub _Products_SelectionChanged(ByVal s As CategoriesListDetail)
                
            End Sub
            
            Private Shared Sub _Products_OnCollectionChanged(ByVal s As CategoriesListDetail, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
                
            End Sub
            
            Private Shared Sub _Products_OnLoaded(ByVal s As CategoriesListDetail, ByVal succeeded As Boolean)
                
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
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class MethodSetProperties
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
        End Class
    End Class
End Class
