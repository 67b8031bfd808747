namespace LightSwitchApplication.Implementation
{
    using Microsoft.LightSwitch.ClientGenerated.Implementation;
    using Microsoft.LightSwitch.Internal;
    using Microsoft.LightSwitch.Framework.Client;
    using Microsoft.LightSwitch.IO;
    using Microsoft.LightSwitch;
    
    
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    public class EmployeeVacationsData : Microsoft.LightSwitch.ClientGenerated.Implementation.DomainContext
    {
        public EmployeeVacationsData(Microsoft.LightSwitch.IDataService dataService) : 
                base(dataService, Microsoft.LightSwitch.ClientGenerated.Implementation.DomainContext.CreateWcfDomainClient<IEmployeeVacationsDataContract>(new System.Uri(@"LightSwitchApplication-Implementation-EmployeeVacationsDataDomainService.s" +
                        "vc", System.UriKind.Relative)))
        {
        }
        
        public System.ServiceModel.DomainServices.Client.EntitySet<global::LightSwitchApplication.Implementation.Calendar> CalendarEntityList
        {
            get
            {
                return this.EntityContainer.GetEntitySet<global::LightSwitchApplication.Implementation.Calendar>();
            }
        }
        
        public System.ServiceModel.DomainServices.Client.EntitySet<global::LightSwitchApplication.Implementation.UserInformationList> UserInformationListEntityList
        {
            get
            {
                return this.EntityContainer.GetEntitySet<global::LightSwitchApplication.Implementation.UserInformationList>();
            }
        }
        
        protected override System.ServiceModel.DomainServices.Client.EntityContainer CreateEntityContainer()
        {
            return new EmployeeVacationsDataEntityContainer();
        }
        
        protected override Microsoft.LightSwitch.Internal.IEntityImplementation CreateEntityImplementation<T>()
        {
            if (typeof(T).Equals(typeof(global::LightSwitchApplication.Calendar)))
            {
                return new global::LightSwitchApplication.Implementation.Calendar();
            }
            if (typeof(T).Equals(typeof(global::LightSwitchApplication.UserInformationList)))
            {
                return new global::LightSwitchApplication.Implementation.UserInformationList();
            }
            return null;
        }
        
        internal sealed class EmployeeVacationsDataEntityContainer : System.ServiceModel.DomainServices.Client.EntityContainer
        {
            public EmployeeVacationsDataEntityContainer()
            {
                this.CreateEntitySet<Calendar>(System.ServiceModel.DomainServices.Client.EntitySetOperations.All);
                this.CreateEntitySet<UserInformationList>(System.ServiceModel.DomainServices.Client.EntitySetOperations.All);
            }
        }
        
        [System.ServiceModel.ServiceContractAttribute()]
        public interface IEmployeeVacationsDataContract
        {
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/EmployeeVacationsDataDomainService/Calendars_Single" +
                "", ReplyAction="http://tempuri.org/EmployeeVacationsDataDomainService/Calendars_SingleResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/EmployeeVacationsDataDomainService/Calendars_Single" +
                "DomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult BeginCalendars_Single(string frameworkOperators, System.Nullable<int> Id, System.AsyncCallback callback, object asyncState);
            
            System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Calendar> EndCalendars_Single(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/EmployeeVacationsDataDomainService/Calendars_Sing" +
                "leOrDefault", ReplyAction="http://tempuri.org/EmployeeVacationsDataDomainService/Calendars_SingleOrDefaultRespon" +
                "se")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/EmployeeVacationsDataDomainService/Calendars_Sing" +
                "leOrDefaultDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult BeginCalendars_SingleOrDefault(string frameworkOperators, System.Nullable<int> Id, System.AsyncCallback callback, object asyncState);
            
            System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Calendar> EndCalendars_SingleOrDefault(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/EmployeeVacationsDataDomainService/Calendars_All" +
                "", ReplyAction="http://tempuri.org/EmployeeVacationsDataDomainService/Calendars_AllResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/EmployeeVacationsDataDomainService/Calendars_AllD" +
                "omainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult BeginCalendars_All(string frameworkOperators, System.AsyncCallback callback, object asyncState);
            
            System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.Calendar> EndCalendars_All(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/EmployeeVacationsDataDomainService/UserInforma" +
                "tionLists_Single", ReplyAction="http://tempuri.org/EmployeeVacationsDataDomainService/UserInformationLists_Single" +
                "Response")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/EmployeeVacationsDataDomainService/UserInforma" +
                "tionLists_SingleDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult BeginUserInformationLists_Single(string frameworkOperators, System.Nullable<int> Id, System.AsyncCallback callback, object asyncState);
            
            System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.UserInformationList> EndUserInformationLists_Single(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/EmployeeVacationsDataDomainService/UserInforma" +
                "tionLists_SingleOrDefault", ReplyAction="http://tempuri.org/EmployeeVacationsDataDomainService/UserInformationLis" +
                "ts_SingleOrDefaultResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/EmployeeVacationsDataDomainService/UserInforma" +
                "tionLists_SingleOrDefaultDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult BeginUserInformationLists_SingleOrDefault(string frameworkOperators, System.Nullable<int> Id, System.AsyncCallback callback, object asyncState);
            
            System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.UserInformationList> EndUserInformationLists_SingleOrDefault(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/EmployeeVacationsDataDomainService/UserInforma" +
                "tionLists_All", ReplyAction="http://tempuri.org/EmployeeVacationsDataDomainService/UserInformationLists_AllR" +
                "esponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/EmployeeVacationsDataDomainService/UserInforma" +
                "tionLists_AllDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult BeginUserInformationLists_All(string frameworkOperators, System.AsyncCallback callback, object asyncState);
            
            System.ServiceModel.DomainServices.Client.QueryResult<global::LightSwitchApplication.Implementation.UserInformationList> EndUserInformationLists_All(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/EmployeeVacationsDataDomainService/SubmitChanges" +
                "", ReplyAction="http://tempuri.org/EmployeeVacationsDataDomainService/SubmitChangesResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/EmployeeVacationsDataDomainService/SubmitChanges" +
                "DomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            System.IAsyncResult BeginSubmitChanges(System.Collections.Generic.IEnumerable<System.ServiceModel.DomainServices.Client.ChangeSetEntry> changeSet, System.AsyncCallback callback, object asyncState);
            
            System.Collections.Generic.IEnumerable<System.ServiceModel.DomainServices.Client.ChangeSetEntry> EndSubmitChanges(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/EmployeeVacationsDataDomainService/__Ge" +
                "tEntitySetCanInformation", ReplyAction="http://tempuri.org/EmployeeVacationsDataDomainService/__GetEntityS" +
                "etCanInformationResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/EmployeeVacationsDataDomainService/__Ge" +
                "tEntitySetCanInformationDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult Begin__GetEntitySetCanInformation(string entitySetName, System.AsyncCallback callback, object asyncState);
            
            int End__GetEntitySetCanInformation(System.IAsyncResult result);
            
            [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://tempuri.org/EmployeeVacationsDataDomainService/__Ca" +
                "nExecuteOperation", ReplyAction="http://tempuri.org/EmployeeVacationsDataDomainService/__CanExecuteOpera" +
                "tionResponse")]
            [System.ServiceModel.FaultContractAttribute(typeof(System.ServiceModel.DomainServices.Client.DomainServiceFault), Action="http://tempuri.org/EmployeeVacationsDataDomainService/__Ca" +
                "nExecuteOperationDomainServiceFault", Name="DomainServiceFault", Namespace="DomainServices")]
            [System.ServiceModel.Web.WebGetAttribute()]
            System.IAsyncResult Begin__CanExecuteOperation(string operationName, System.AsyncCallback callback, object asyncState);
            
            bool End__CanExecuteOperation(System.IAsyncResult result);
        }
    }
}
