// Stand-in for the application framework's runtime: the application model the factories receive.
using System.Collections.Generic;

namespace Microsoft.LightSwitch.Model
{
    public interface IModuleDefinition
    {
        string Name { get; }
    }

    public interface IApplicationDefinition : IModuleDefinition
    {
        IEnumerable<string> Permissions { get; }
    }
}
