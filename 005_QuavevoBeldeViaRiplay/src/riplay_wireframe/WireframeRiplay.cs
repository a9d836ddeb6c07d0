using System;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace Quavevo.BeldeVia.riplay_wireframe
{
    /// <summary>
    /// The Riplay console's engine. It answers a line from the wireframe syntaxor file
    /// wsc\wsc_riplay.xml in the program's folder (laid out like 001's wsc_00C11.xml): the
    /// &lt;this&gt; element whose mode is the given mode holds &lt;syntax hall="line" value="reply"/&gt;;
    /// a syntax with a type attribute also raises Aktion with that type.
    /// </summary>
    public class WireframeRiplay
    {
        public delegate void AktionEventHandler(string Type);
        public event AktionEventHandler Aktion;

        public object InterAktion(string Line, string Mode)
        {
            // The file is read for every line, so edits to it take effect at once.
            XDocument doc = XDocument.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "wsc", "wsc_riplay.xml"));
            XElement syntax = doc.Root.Elements("wireframe").Elements("syntaxor").Elements("this")
                .Where(t => (string)t.Attribute("mode") == Mode).Elements("syntax")
                .FirstOrDefault(s => (string)s.Attribute("hall") == Line);
            if (syntax == null)
                return "*ERROR: System erwarten Gültigen Syntax!";
            if (syntax.Attribute("type") != null)
                Aktion?.Invoke((string)syntax.Attribute("type"));
            return (string)syntax.Attribute("value");
        }
    }
}
