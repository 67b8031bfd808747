/*
 * Reads the application definition XML from the app domain's base directory and returns it,
 * exported through MEF, as a one-item list holding an in-memory stream of that document.
 */
using Microsoft.LightSwitch.Model;

using System.Collections.Generic;
using System.ComponentModel.Composition;
using System.IO;
using System.Xml.Linq;

[Export(typeof(IApplicationDefinitionLoaderService))]
public class ApplicationDefinitionLoader : IApplicationDefinitionLoaderService
{
    private const string AppDefinition = "ApplicationDefinition.lsml";

    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    public ApplicationDefinitionLoader()
    {
    }

    public IEnumerable<Stream> LoadModelFragments()
    {
        var streams = new List<Stream>();
        var document = XDocument.Load(Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, AppDefinition));
        var stream = new MemoryStream();
        document.Save(stream);
        // Save leaves the position at the end, so the stream is rewound for consumers to read it
        // from the start.
        stream.Seek(0L, SeekOrigin.Begin);
        streams.Add(stream);
        return streams;
    }
}
