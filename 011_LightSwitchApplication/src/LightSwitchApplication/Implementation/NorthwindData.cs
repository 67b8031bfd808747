using System;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Diagnostics;
using System.Linq;
using System.ServiceModel;
using System.ServiceModel.DomainServices.Client;
using System.ServiceModel.Web;
using LightSwitchApplication;

namespace LightSwitchApplication.Implementation
{
	#region Domain Context

	[GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), DebuggerNonUserCode]
	public class NorthwindData : global::Microsoft.LightSwitch.ClientGenerated.Implementation.DomainContext
	{
		public NorthwindData(global::Microsoft.LightSwitch.IDataService dataService) :
				base(dataService, (DomainClient)CreateWcfDomainClient<INorthwindDataContract>(new Uri("LightSwitchApplication-Implementation-NorthwindDataDomainService.svc", UriKind.Relative)))
		{
		}

		#region Entity Sets

		public EntitySet<Category> CategoryEntityList
		{
			get
			{
				return base.EntityContainer.GetEntitySet<Category>();
			}
		}

		public EntitySet<Product> ProductEntityList
		{
			get
			{
				return base.EntityContainer.GetEntitySet<Product>();
			}
		}

		public EntitySet<Product_Sales_for_1997Item> Product_Sales_for_1997ItemEntityList
		{
			get
			{
				return base.EntityContainer.GetEntitySet<Product_Sales_for_1997Item>();
			}
		}

		#endregion //Entity Sets

		protected override EntityContainer CreateEntityContainer()
		{
			return new NorthwindDataEntityContainer();
		}

		protected override global::Microsoft.LightSwitch.Internal.IEntityImplementation CreateEntityImplementation<T>()
		{
			if (typeof(T).Equals(typeof(global::LightSwitchApplication.Category)))
				return new Category();
			else if (typeof(T).Equals(typeof(global::LightSwitchApplication.Product)))
				return new Product();
			else if (typeof(T).Equals(typeof(global::LightSwitchApplication.Product_Sales_for_1997Item)))
				return new Product_Sales_for_1997Item();
			return null;
		}

		internal sealed class NorthwindDataEntityContainer : EntityContainer
		{
			public NorthwindDataEntityContainer()
			{
				this.CreateEntitySet<Category>(EntitySetOperations.All);
				this.CreateEntitySet<Product>(EntitySetOperations.All);
				this.CreateEntitySet<Product_Sales_for_1997Item>(EntitySetOperations.All);
			}
		}

		[ServiceContract]
		public interface INorthwindDataContract
		{
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/NorthwindDataDomainService/Categories_Single", ReplyAction = "http://tempuri.org/NorthwindDataDomainService/Categories_SingleResponse")][FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/NorthwindDataDomainService/Categories_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")] [WebGet]
			IAsyncResult BeginCategories_Single(string frameworkOperators, Nullable<int> CategoryID, AsyncCallback callback, object asyncState);

			QueryResult<Category> EndCategories_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/NorthwindDataDomainService/Categories_SingleOrDefault", ReplyAction = "http://tempuri.org/NorthwindDataDomainService/Categories_SingleOrDefaultResponse")][FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/NorthwindDataDomainService/Categories_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")] [WebGet]
			IAsyncResult BeginCategories_SingleOrDefault(string frameworkOperators, Nullable<int> CategoryID, AsyncCallback callback, object asyncState);

			QueryResult<Category> EndCategories_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/NorthwindDataDomainService/Categories_All", ReplyAction = "http://tempuri.org/NorthwindDataDomainService/Categories_AllResponse")][FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/NorthwindDataDomainService/Categories_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")] [WebGet]
			IAsyncResult BeginCategories_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<Category> EndCategories_All(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/NorthwindDataDomainService/Products_Single", ReplyAction = "http://tempuri.org/NorthwindDataDomainService/Products_SingleResponse")][FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/NorthwindDataDomainService/Products_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")] [WebGet]
			IAsyncResult BeginProducts_Single(string frameworkOperators, Nullable<int> ProductID, AsyncCallback callback, object asyncState);

			QueryResult<Product> EndProducts_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/NorthwindDataDomainService/Products_SingleOrDefault", ReplyAction = "http://tempuri.org/NorthwindDataDomainService/Products_SingleOrDefaultResponse")][FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/NorthwindDataDomainService/Products_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")] [WebGet]
			IAsyncResult BeginProducts_SingleOrDefault(string frameworkOperators, Nullable<int> ProductID, AsyncCallback callback, object asyncState);

			QueryResult<Product> EndProducts_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/NorthwindDataDomainService/Products_All", ReplyAction = "http://tempuri.org/NorthwindDataDomainService/Products_AllResponse")][FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/NorthwindDataDomainService/Products_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")] [WebGet]
			IAsyncResult BeginProducts_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<Product> EndProducts_All(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/NorthwindDataDomainService/Product_Sales_for_1997_Single", ReplyAction = "http://tempuri.org/NorthwindDataDomainService/Product_Sales_for_1997_SingleResponse")][FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/NorthwindDataDomainService/Product_Sales_for_1997_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")] [WebGet]
			IAsyncResult BeginProduct_Sales_for_1997_Single(string frameworkOperators, string CategoryName, string ProductName, AsyncCallback callback, object asyncState);

			QueryResult<Product_Sales_for_1997Item> EndProduct_Sales_for_1997_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/NorthwindDataDomainService/Product_Sales_for_1997_SingleOrDefault", ReplyAction = "http://tempuri.org/NorthwindDataDomainService/Product_Sales_for_1997_SingleOrDefaultResponse")][FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/NorthwindDataDomainService/Product_Sales_for_1997_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")] [WebGet]
			IAsyncResult BeginProduct_Sales_for_1997_SingleOrDefault(string frameworkOperators, string CategoryName, string ProductName, AsyncCallback callback, object asyncState);

			QueryResult<Product_Sales_for_1997Item> EndProduct_Sales_for_1997_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/NorthwindDataDomainService/Product_Sales_for_1997_All", ReplyAction = "http://tempuri.org/NorthwindDataDomainService/Product_Sales_for_1997_AllResponse")][FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/NorthwindDataDomainService/Product_Sales_for_1997_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")] [WebGet]
			IAsyncResult BeginProduct_Sales_for_1997_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<Product_Sales_for_1997Item> EndProduct_Sales_for_1997_All(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/NorthwindDataDomainService/SubmitChanges", ReplyAction = "http://tempuri.org/NorthwindDataDomainService/SubmitChangesResponse")][FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/NorthwindDataDomainService/SubmitChangesDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginSubmitChanges(IEnumerable<ChangeSetEntry> changeSet, AsyncCallback callback, object asyncState);

			IEnumerable<ChangeSetEntry> EndSubmitChanges(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/NorthwindDataDomainService/__GetEntitySetCanInformation", ReplyAction = "http://tempuri.org/NorthwindDataDomainService/__GetEntitySetCanInformationResponse")][FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/NorthwindDataDomainService/__GetEntitySetCanInformationDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")] [WebGet]
			IAsyncResult Begin__GetEntitySetCanInformation(string entitySetName, AsyncCallback callback, object asyncState);

			int End__GetEntitySetCanInformation(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/NorthwindDataDomainService/__CanExecuteOperation", ReplyAction = "http://tempuri.org/NorthwindDataDomainService/__CanExecuteOperationResponse")][FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/NorthwindDataDomainService/__CanExecuteOperationDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")] [WebGet]
			IAsyncResult Begin__CanExecuteOperation(string operationName, AsyncCallback callback, object asyncState);

			bool End__CanExecuteOperation(IAsyncResult result);
		}
	}

	#endregion //Domain Context
}
