/*
 * Exports through MEF a loader that reads the application definition file from the base directory
 * and returns it as one in-memory stream.
 */
using System.CodeDom.Compiler;
using System.Diagnostics;
using System.Collections.Generic;
using System.ComponentModel.Composition;
using System.IO;
using System.Xml.Linq;
using Microsoft.LightSwitch.Model;

[Export(typeof(IApplicationDefinitionLoaderService))]
public class ApplicationDefinitionLoader : IApplicationDefinitionLoaderService
{
    private const string AppDefinition = "ApplicationDefinition.lsml";

    [DebuggerNonUserCode]
    public ApplicationDefinitionLoader()
    {
    }

    public IEnumerable<Stream> LoadModelFragments()
    {
        List<Stream> appDefinitionModels = new List<Stream>();
        MemoryStream stream;
        // Throws if the file is missing or is not well-formed XML.
        XDocument lsmlDoc = XDocument.Load(Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, AppDefinition));
        stream = new MemoryStream();
        lsmlDoc.Save(stream);
        // Save leaves the position at the end, so without this rewind a caller would read nothing.
        stream.Seek(0, SeekOrigin.Begin);
        appDefinitionModels.Add(stream);
        return appDefinitionModels;

    }
}
