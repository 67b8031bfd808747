/*
 * Reads the ApplicationDefinition.lsml model file from the application's base directory and
 * returns it as one in-memory stream, exported through MEF as the model fragment loader.
 */
using System.Collections.Generic;
using System.IO;
using System.Xml.Linq;
using System.ComponentModel.Composition;
using Microsoft.LightSwitch.Model;

[Export(typeof(IApplicationDefinitionLoaderService))]
public class ApplicationDefinitionLoader : IApplicationDefinitionLoaderService
{
    private const string AppDefinition = "ApplicationDefinition.lsml";

    public IEnumerable<Stream> LoadModelFragments()
    {
        List<Stream> fragments = new List<Stream>();

        // A missing or malformed file throws here.
        XDocument xDoc = XDocument.Load(Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, AppDefinition));
        MemoryStream stream = new MemoryStream();
        xDoc.Save(stream);
        // Saving leaves the position at the end, so the stream is rewound so that readers see the
        // whole document.
        stream.Seek(0, SeekOrigin.Begin);

        fragments.Add(stream);

        return fragments;
    }
}
