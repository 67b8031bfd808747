// Stand-in for the application framework's client runtime: namespaces that the client-generated
// files import without using any of their types (a C# using needs the namespace to exist).
namespace Microsoft.LightSwitch.IO
{
    internal static class NamespaceMarker { }
}

namespace Microsoft.LightSwitch.Presentation
{
    internal static class NamespaceMarker { }
}

namespace Microsoft.LightSwitch.Presentation.Framework
{
    internal static class NamespaceMarker { }
}

namespace Microsoft.LightSwitch.Presentation.Implementation
{
    internal static class NamespaceMarker { }
}

namespace Microsoft.LightSwitch.Runtime.Shell
{
    internal static class NamespaceMarker { }
}
