''' <summary>
''' Defines a client screen that holds one collection of Product_Sales_for_1997Item rows, loaded
''' from the NorthwindData source of the screen's data workspace. A new screen starts in
''' CreateInstance, which calls the private constructor; that constructor passes the screen's model
''' identifier to the base class and then hands the instance to ScreenDetails.Initialize, which
''' attaches a DetailsClass. The nested DetailsClass registers one shared Entry of lifecycle
''' callbacks and, through PropertySetProperties, one collection Entry that binds a stub to the
''' private _Product_Sales_for_1997 field and a query callback to Product_Sales_for_1997Query. The
''' public Product_Sales_for_1997 property reads its collection back through that same shared Entry,
''' so the two must stay paired. Every lifecycle and collection hook here has an empty body, and
''' each Boolean hook returns False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class SearchProduct_Sales_for_1997
    Inherits Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass)

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private Sub New()

        ' The identifier string ties this instance to its screen definition in the application
        ' model, and it must be passed before Initialize runs, because Initialize builds the
        ' details object around a base that already knows which screen it is.
        MyBase.New("LightSwitchApplication:SearchProduct_Sales_for_1997")
        ' Initialize runs last in the constructor so that Details, Properties and the data
        ' workspace exist before any property getter such as DataWorkspace or
        ' Product_Sales_for_1997 is called.
        Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass).Initialize(Me)

    End Sub


    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As SearchProduct_Sales_for_1997

        ' The constructor is private, so in this file this factory is the only way to create the
        ' screen, and each call builds a fresh instance with its own details.
        Return New SearchProduct_Sales_for_1997()

    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property Application() As Global.LightSwitchApplication.Application
        Get
            ' Returns the shared current application object on each read instead of keeping a
            ' reference in the screen.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            ' The workspace belongs to the screen's details; the outer CType gives typed access to
            ' sources such as NorthwindData and throws InvalidCastException if the details hold a
            ' workspace of another type.
            Return CType(CType(Me.Details,Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace,Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property Product_Sales_for_1997() As Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Global.LightSwitchApplication.Product_Sales_for_1997Item)
        Get
            ' The value is looked up through the shared Entry in PropertySetProperties, not read
            ' from a field, so the getter returns whatever collection the details currently store
            ' for that entry.
            Return Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass).GetValue(Of Global.LightSwitchApplication.Product_Sales_for_1997Item)(Me, SearchProduct_Sales_for_1997.DetailsClass.PropertySetProperties.Product_Sales_for_1997)
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchProduct_Sales_for_1997, DetailsClass, DetailsClass.PropertySet, DetailsClass.CommandSet, DetailsClass.MethodSet)

        ''' <summary>
        ''' The seven delegates are passed to the Entry in a fixed order: initialize data workspace,
        ''' saving, saved, closing, created, activated and save error; reordering them would wire a
        ''' handler to the wrong event.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __SearchProduct_Sales_for_1997Entry As Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchProduct_Sales_for_1997, DetailsClass).Entry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchProduct_Sales_for_1997, DetailsClass).Entry( _
                AddressOf __SearchProduct_Sales_for_1997_InvokeInitializeDataWorkspace, _
                AddressOf __SearchProduct_Sales_for_1997_InvokeSavingEvent, _
                AddressOf __SearchProduct_Sales_for_1997_InvokeSavedEvent, _
                AddressOf __SearchProduct_Sales_for_1997_InvokeClosingEvent, _
                AddressOf __SearchProduct_Sales_for_1997_InvokeCreated, _
                AddressOf __SearchProduct_Sales_for_1997_InvokeActivated, _
                AddressOf __SearchProduct_Sales_for_1997_InvokeSaveErrorEvent)
        
        ''' <summary>
        ''' Backing storage for the collection property; only the stub in PropertySetProperties
        ''' passes it to the framework, which is how the framework reads and writes it.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Product_Sales_for_1997 As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass, Global.LightSwitchApplication.Product_Sales_for_1997Item).Data
    
        ''' <summary>
        ''' Adds nothing to saveChangesTo, so the list of data services passed in comes back
        ''' unchanged.
        ''' </summary>
        Private Shared Sub __SearchProduct_Sales_for_1997_InvokeInitializeDataWorkspace(ByVal s As SearchProduct_Sales_for_1997, ByVal saveChangesTo As System.Collections.Generic.List(Of Microsoft.LightSwitch.IDataService))
        End Sub
        ''' <summary>
        ''' Returns False without inspecting the screen; the closing and save-error hooks below
        ''' follow the same pattern.
        ''' </summary>
        Private Shared Function __SearchProduct_Sales_for_1997_InvokeSavingEvent(ByVal s As SearchProduct_Sales_for_1997) As Boolean
            Dim result As Boolean = False
            Return result
        End Function
        Private Shared Sub __SearchProduct_Sales_for_1997_InvokeSavedEvent(ByVal s As SearchProduct_Sales_for_1997)
        End Sub
        Private Shared Function __SearchProduct_Sales_for_1997_InvokeClosingEvent(ByVal s As SearchProduct_Sales_for_1997) As Boolean
            Dim result As Boolean = False
            Return result
        End Function
        Private Shared Sub __SearchProduct_Sales_for_1997_InvokeCreated(ByVal s As SearchProduct_Sales_for_1997)
        End Sub
        Private Shared Sub __SearchProduct_Sales_for_1997_InvokeActivated(ByVal s As SearchProduct_Sales_for_1997)
        End Sub
        ''' <summary>
        ''' The exception ex is neither logged nor rethrown here, and the hook returns False
        ''' whatever the error is.
        ''' </summary>
        Private Shared Function __SearchProduct_Sales_for_1997_InvokeSaveErrorEvent(ByVal s As SearchProduct_Sales_for_1997, ByVal ex As System.Exception) As Boolean
            Dim result As Boolean = False
            Return result
        End Function
        ''' <summary>
        ''' Reading PropertySetProperties.Product_Sales_for_1997 here makes that class's shared
        ''' initializer run, so its Entry is built before any DetailsClass instance is used.
        ''' </summary>
        Shared Sub New()
            Dim pSetEntry As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass, Global.LightSwitchApplication.Product_Sales_for_1997Item).Entry = SearchProduct_Sales_for_1997.DetailsClass.PropertySetProperties.Product_Sales_for_1997
        End Sub

        Public Sub New()

            MyBase.New()
    
        End Sub

        ''' <summary>
        ''' Shadows narrows the base return type to the typed PropertySet, so callers reach
        ''' Product_Sales_for_1997 without a cast; Commands and Methods below do the same for their
        ''' sets.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As SearchProduct_Sales_for_1997.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        Public Shadows ReadOnly Property Commands() As SearchProduct_Sales_for_1997.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods() As SearchProduct_Sales_for_1997.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Supplies the source query for the collection: the whole Product_Sales_for_1997 set from
        ''' NorthwindData, with no filter or sort added here; the framework reaches it only through
        ''' the CreateQuery callback.
        ''' </summary>
        Private Function Product_Sales_for_1997Query() As Microsoft.LightSwitch.IDataServiceQueryable
            Return Me.Screen.DataWorkspace.NorthwindData.Product_Sales_for_1997
        End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()

                MyBase.New()
    
            End Sub

            Public ReadOnly Property Product_Sales_for_1997() As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass, Global.LightSwitchApplication.Product_Sales_for_1997Item)
                Get
                    ' GetItem is keyed by the same shared Entry that the screen getter uses; the
                    ' CType throws if the item stored under that entry is not a collection
                    ' property of this item type.
                    Return CType(Me.GetItem(SearchProduct_Sales_for_1997.DetailsClass.PropertySetProperties.Product_Sales_for_1997),Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass, Global.LightSwitchApplication.Product_Sales_for_1997Item))
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Holds no commands, so the screen exposes only the base command behavior.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()

                MyBase.New()
    
            End Sub

        End Class

        ''' <summary>
        ''' Holds no screen methods of its own.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()

                MyBase.New()
    
            End Sub

        End Class

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            ''' <summary>
            ''' The Entry pairs the property name with a stub that reaches the per-instance field
            ''' and with five callbacks, in order: validate, create query, selection changed,
            ''' collection changed and loaded; the order must match what the Entry constructor
            ''' expects.
            ''' </summary>
            Public Shared ReadOnly Product_Sales_for_1997 As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass, Global.LightSwitchApplication.Product_Sales_for_1997Item).Entry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass, Global.LightSwitchApplication.Product_Sales_for_1997Item).Entry( _
                    "Product_Sales_for_1997", _
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of SearchProduct_Sales_for_1997.DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass, Global.LightSwitchApplication.Product_Sales_for_1997Item).Data)(AddressOf _Product_Sales_for_1997_Stub), _
                    AddressOf _Product_Sales_for_1997_Validate, _
                    AddressOf _Product_Sales_for_1997_CreateQuery, _
                    AddressOf _Product_Sales_for_1997_SelectionChanged, _
                    AddressOf _Product_Sales_for_1997_OnCollectionChanged, _
                    AddressOf _Product_Sales_for_1997_OnLoaded)
        
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
    
            End Sub

            Private Shared Sub _Product_Sales_for_1997_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of SearchProduct_Sales_for_1997.DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProduct_Sales_for_1997, SearchProduct_Sales_for_1997.DetailsClass, Global.LightSwitchApplication.Product_Sales_for_1997Item).Data), ByVal d As SearchProduct_Sales_for_1997.DetailsClass, ByVal sf As Object)
                ' Passes the current details object, its private field and sf to the framework's
                ' callback c, so the field is read or written in place without being exposed as a
                ' public member.
                c.Invoke(CType(d,SearchProduct_Sales_for_1997.DetailsClass), d._Product_Sales_for_1997, sf)
            End Sub
            ''' <summary>
            ''' Adds nothing to r, so this property never contributes validation results of its own.
            ''' </summary>
            Private Shared Sub _Product_Sales_for_1997_Validate(ByVal s As SearchProduct_Sales_for_1997, ByVal r As Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' The args array is ignored, so the query takes no parameters, and the returned query
            ''' is the same whatever is passed.
            ''' </summary>
            Private Shared Function _Product_Sales_for_1997_CreateQuery(ByVal d As SearchProduct_Sales_for_1997.DetailsClass, ByVal args As Object()) As Microsoft.LightSwitch.IDataServiceQueryable
                Return CType(d,SearchProduct_Sales_for_1997.DetailsClass).Product_Sales_for_1997Query()
            End Function
            ''' <summary>
            ''' Selection changes on the collection trigger no screen logic.
            ''' </summary>
            Private Shared Sub _Product_Sales_for_1997_SelectionChanged(ByVal s As SearchProduct_Sales_for_1997)
            End Sub
            ''' <summary>
            ''' Additions and removals in the collection, reported in e, are not handled here.
            ''' </summary>
            Private Shared Sub _Product_Sales_for_1997_OnCollectionChanged(ByVal s As SearchProduct_Sales_for_1997, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            ''' <summary>
            ''' The succeeded flag is ignored, so a failed load runs no extra code in this screen.
            ''' </summary>
            Private Shared Sub _Product_Sales_for_1997_OnLoaded(ByVal s As SearchProduct_Sales_for_1997, ByVal succeeded As Boolean)
            End Sub
        End Class

        ''' <summary>
        ''' Holds no command entries, matching the empty CommandSet.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class CommandSetProperties

            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
    
            End Sub

        End Class

        ''' <summary>
        ''' Holds no method entries, matching the empty MethodSet.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class MethodSetProperties

            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
    
            End Sub

        End Class

    End Class

End Class
