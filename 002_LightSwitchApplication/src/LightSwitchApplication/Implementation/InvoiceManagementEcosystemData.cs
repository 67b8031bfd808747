namespace LightSwitchApplication.Implementation
{
    using Microsoft.LightSwitch.ClientGenerated.Implementation;
    using Microsoft.LightSwitch.Internal;
    using Microsoft.LightSwitch.Framework.Client;
    using Microsoft.LightSwitch.IO;
    using Microsoft.LightSwitch;
    
    
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    public class InvoiceManagementEcosystemData : Microsoft.LightSwitch.ClientGenerated.Implementation.DomainContext
    {
        public InvoiceManagementEcosystemData(Microsoft.LightSwitch.IDataService dataService) : 
                base(dataService, Microsoft.LightSwitch.ClientGenerated.Implementation.DomainContext.CreateWcfDomainClient<IInvoiceManagementEcosystemDataContract>(new System.Uri(@"LightSwitchApplication-Implementation-InvoiceManagementEcosystemDataDomain" +
                        "Service.svc", System.UriKind.Relative)))
        {
        }
        
        public System.ServiceModel.DomainServices.Client.EntitySet<global::LightSwitchApplication.Implementation.Shipper> ShipperEntityList
        {
            get
            {
                return this.EntityContainer.GetEntitySet<global::LightSwitchApplication.Implementation.Shipper>();
            }
        }
        
        protected override System.ServiceModel.DomainServices.Client.EntityContainer CreateEntityContainer()
        {
            return new InvoiceManagementEcosystemDataEntityContainer();
        }
        
        protected override Microsoft.LightSwitch.Internal.IEntityImplementation CreateEntityImplementation<T>()
        {
            if (typeof(T).Equals(typeof(global::LightSwitchApplication.Shipper)))
            {
                return new global::LightSwitchApplication.Implementation.Shipper();
            }
            return null;
        }
        
        internal sealed class InvoiceManagementEcosystemDataEntityContainer : System.ServiceModel.DomainServices.Client.EntityContainer
        {
            public InvoiceManagementEcosystemDataEntityContainer()
            {
                this.CreateEntitySet<Shipper>(System.ServiceModel.DomainServices.Client.EntitySetOperations.All);
            }
        }
        
        [System.ServiceModel.ServiceContractAttribute()]
        public interface IInvoiceManagementEcosystemDataContract
        {
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/Shippers_Single" +
                "", ReplyAction="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/Shippers_SingleResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/Shippers_SingleD" +
                "omainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult BeginShippers_Single(string frameworkOperators, System.Nullable<int> ShipperID, System.AsyncCallback callback, object asyncState);
            
            System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Shipper> EndShippers_Single(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/Shippers_Sing" +
                "leOrDefault", ReplyAction="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/Shippers_SingleOrDefault" +
                "Response")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/Shippers_Sing" +
                "leOrDefaultDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult BeginShippers_SingleOrDefault(string frameworkOperators, System.Nullable<int> ShipperID, System.AsyncCallback callback, object asyncState);
            
            System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Shipper> EndShippers_SingleOrDefault(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/Shippers_All" +
                "", ReplyAction="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/Shippers_AllResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/Shippers_AllDo" +
                "mainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult BeginShippers_All(string frameworkOperators, System.AsyncCallback callback, object asyncState);
            
            System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Shipper> EndShippers_All(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/SubmitChanges" +
                "", ReplyAction="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/SubmitChangesResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/SubmitChanges" +
                "DomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            System.IAsyncResult BeginSubmitChanges(System.Collections.Generic.IEnumerable<System.ServiceModel.DomainServices.Client.ChangeSetEntry> changeSet, System.AsyncCallback callback, object asyncState);
            
            System.Collections.Generic.IEnumerable<System.ServiceModel.DomainServices.Client.ChangeSetEntry> EndSubmitChanges(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/__Ge" +
                "tEntitySetCanInformation", ReplyAction="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/__GetEntityS" +
                "etCanInformationResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/__Ge" +
                "tEntitySetCanInformationDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult Begin__GetEntitySetCanInformation(string entitySetName, System.AsyncCallback callback, object asyncState);
            
            int End__GetEntitySetCanInformation(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/__Ca" +
                "nExecuteOperation", ReplyAction="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/__CanExecuteOpera" +
                "tionResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/InvoiceManagementEcosystemDataDomainService/__Ca" +
                "nExecuteOperationDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult Begin__CanExecuteOperation(string operationName, System.AsyncCallback callback, object asyncState);
            
            bool End__CanExecuteOperation(System.IAsyncResult result);
        }
    }
}
