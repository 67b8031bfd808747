namespace LightSwitchApplication.Implementation
{
    using Microsoft.LightSwitch.ClientGenerated.Implementation;
    using Microsoft.LightSwitch.Internal;
    using Microsoft.LightSwitch.Framework.Client;
    using Microsoft.LightSwitch.IO;
    using Microsoft.LightSwitch;
    
    
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    public class NorthwindData : Microsoft.LightSwitch.ClientGenerated.Implementation.DomainContext
    {
        public NorthwindData(Microsoft.LightSwitch.IDataService dataService) : 
                base(dataService, Microsoft.LightSwitch.ClientGenerated.Implementation.DomainContext.CreateWcfDomainClient<INorthwindDataContract>(new System.Uri(@"LightSwitchApplication-Implementation-NorthwindDataDomainService.svc", System.UriKind.Relative)))
        {
        }
        
        public System.ServiceModel.DomainServices.Client.EntitySet<global::LightSwitchApplication.Implementation.Employee> EmployeeEntityList
        {
            get
            {
                return this.EntityContainer.GetEntitySet<global::LightSwitchApplication.Implementation.Employee>();
            }
        }
        
        protected override System.ServiceModel.DomainServices.Client.EntityContainer CreateEntityContainer()
        {
            return new NorthwindDataEntityContainer();
        }
        
        protected override Microsoft.LightSwitch.Internal.IEntityImplementation CreateEntityImplementation<T>()
        {
            if (typeof(T).Equals(typeof(global::LightSwitchApplication.Employee)))
            {
                return new global::LightSwitchApplication.Implementation.Employee();
            }
            return null;
        }
        
        internal sealed class NorthwindDataEntityContainer : System.ServiceModel.DomainServices.Client.EntityContainer
        {
            public NorthwindDataEntityContainer()
            {
                this.CreateEntitySet<Employee>(System.ServiceModel.DomainServices.Client.EntitySetOperations.All);
            }
        }
        
        [System.ServiceModel.ServiceContractAttribute()]
        public interface INorthwindDataContract
        {
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/NorthwindDataDomainService/Employees_Single", ReplyAction="http://tempuri.org/NorthwindDataDomainService/Employees_SingleResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/NorthwindDataDomainService/Employees_SingleDomainServiceFault" +
                "", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult BeginEmployees_Single(string frameworkOperators, System.Nullable<int> EmployeeID, System.AsyncCallback callback, object asyncState);
            
            System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Employee> EndEmployees_Single(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/NorthwindDataDomainService/Employees_SingleOrDefault", ReplyAction="http://tempuri.org/NorthwindDataDomainService/Employees_SingleOrDefaultResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/NorthwindDataDomainService/Employees_SingleOrDefaultDomainServic" +
                "eFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult BeginEmployees_SingleOrDefault(string frameworkOperators, System.Nullable<int> EmployeeID, System.AsyncCallback callback, object asyncState);
            
            System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Employee> EndEmployees_SingleOrDefault(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/NorthwindDataDomainService/Employees_All", ReplyAction="http://tempuri.org/NorthwindDataDomainService/Employees_AllResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/NorthwindDataDomainService/Employees_AllDomainServiceFault" +
                "", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult BeginEmployees_All(string frameworkOperators, System.AsyncCallback callback, object asyncState);
            
            System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Employee> EndEmployees_All(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/NorthwindDataDomainService/SubmitChanges", ReplyAction="http://tempuri.org/NorthwindDataDomainService/SubmitChangesResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/NorthwindDataDomainService/SubmitChangesDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            System.IAsyncResult BeginSubmitChanges(System.Collections.Generic.IEnumerable<System.ServiceModel.DomainServices.Client.ChangeSetEntry> changeSet, System.AsyncCallback callback, object asyncState);
            
            System.Collections.Generic.IEnumerable<System.ServiceModel.DomainServices.Client.ChangeSetEntry> EndSubmitChanges(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/NorthwindDataDomainService/__GetEntitySetCanInformation", ReplyAction="http://tempuri.org/NorthwindDataDomainService/__GetEntitySetCanInformationResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/NorthwindDataDomainService/__GetEntitySetCanInformationDomainServiceFa" +
                "ult", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult Begin__GetEntitySetCanInformation(string entitySetName, System.AsyncCallback callback, object asyncState);
            
            int End__GetEntitySetCanInformation(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/NorthwindDataDomainService/__CanExecuteOperation", ReplyAction="http://tempuri.org/NorthwindDataDomainService/__CanExecuteOperationResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/NorthwindDataDomainService/__CanExecuteOperationDomainServiceFa" +
                "ult", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult Begin__CanExecuteOperation(string operationName, System.AsyncCallback callback, object asyncState);
            
            bool End__CanExecuteOperation(System.IAsyncResult result);
        }
    }
}
