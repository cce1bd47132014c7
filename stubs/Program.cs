// Stand-in for Word's own part, the add-in's host here: it loads the add-in as Word does, shows its
// ribbon and presses its controls from the command line, then prints the document's comments.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Xml.Linq;
using Extensibility;
using Microsoft.Office.Core;
using Microsoft.Office.Interop.Word;

namespace WordStandIn
{
    public static class Program
    {
        public static int Main(string[] args)
        {
            if (args.Length < 2)
            {
                Console.Error.WriteLine("usage: Word.exe ADDIN.dll DOCUMENT.txt [--select TEXT] [CONTROL-ID ...]");
                return 2;
            }
            var text = File.ReadAllText(args[1]);
            var application = new Application(text);
            var presses = args.Skip(2).ToList();
            if (presses.Count >= 2 && presses[0] == "--select")
            {
                var at = text.IndexOf(presses[1], StringComparison.Ordinal);
                if (at < 0)
                {
                    Console.Error.WriteLine("\"{0}\" is not in the document", presses[1]);
                    return 1;
                }
                application.Selection.SetRange(at, at + presses[1].Length);
                presses.RemoveRange(0, 2);
            }

            // Word creates the add-in from its registered ProgId.
            var addInType = Assembly.LoadFrom(Path.GetFullPath(args[0])).GetExportedTypes()
                .First(t => t.IsDefined(typeof(ProgIdAttribute), false));
            var addIn = Activator.CreateInstance(addInType);
            var extensibility = (IDTExtensibility2)addIn;
            Array custom = new object[0];
            extensibility.OnConnection(application, ext_ConnectMode.ext_cm_Startup, addIn, ref custom);
            extensibility.OnStartupComplete(ref custom);

            var ribbon = new Ribbon(addIn, ((IRibbonExtensibility)addIn).GetCustomUI("Microsoft.Word.Document"));
            if (presses.Count == 0)
            {
                ribbon.Print(null);
            }
            foreach (var id in presses)
            {
                ribbon.Press(id);
            }
            if (presses.Count > 0 && ribbon.Invalidated.Count > 0)
            {
                Console.WriteLine("Invalidated:");
                ribbon.Print(ribbon.Invalidated);
            }
            foreach (Comment comment in application.ActiveDocument.Comments)
            {
                Console.WriteLine("Comment on \"{0}\": {1}", comment.Scope.Text, comment.Range.Text);
            }
            extensibility.OnBeginShutdown(ref custom);
            extensibility.OnDisconnection(ext_DisconnectMode.ext_dm_HostShutdown, ref custom);
            return 0;
        }
    }

    /// <summary>
    /// Carries only an id, whereas the IRibbonControl that Office passes also has Context and Tag;
    /// a customUI tag attribute never reaches the callbacks here.
    /// </summary>
    internal class Control : IRibbonControl
    {
        public Control(string id) { Id = id; }
        public string Id { get; private set; }
    }

    /// <summary>The ribbon as Word keeps it: the customUI XML, whose callbacks are called by name.</summary>
    internal class Ribbon : IRibbonUI
    {
        private readonly object _addIn;
        private readonly XElement _customUI;
        public readonly HashSet<string> Invalidated = new HashSet<string>();

        private class Entry
        {
            public XElement Element;
            public int Depth;
            public bool Hidden, Disabled, InsideBlocked;
            public string Id { get { return (string)Element.Attribute("id"); } }
        }

        public Ribbon(object addIn, string customUI)
        {
            _addIn = addIn;
            _customUI = XElement.Parse(customUI);
            var onLoad = (string)_customUI.Attribute("onLoad");
            if (onLoad != null)
            {
                Call(onLoad, this);
            }
        }

        public void InvalidateControl(string ControlID)
        {
            // Only records the id for Main to print, whereas Word calls the control's get
            // callbacks again the next time it shows the control.
            Invalidated.Add(ControlID);
        }

        private object Call(string callback, params object[] args)
        {
            return _addIn.GetType().InvokeMember(callback,
                BindingFlags.InvokeMethod | BindingFlags.Public | BindingFlags.Instance | BindingFlags.IgnoreCase,
                null, _addIn, args);
        }

        private bool Flag(XElement element, string name)
        {
            var value = (string)element.Attribute(name);
            if (value != null)
            {
                return bool.Parse(value);
            }
            var callback = (string)element.Attribute("get" + char.ToUpper(name[0]) + name.Substring(1));
            return callback == null || (bool)Call(callback, new Control((string)element.Attribute("id")));
        }

        /// <summary>Every control, in ribbon order; an open dynamic menu's content is fetched as Word does.</summary>
        private IEnumerable<Entry> Walk(XElement parent, int depth, bool blocked)
        {
            foreach (var element in parent.Elements())
            {
                if (element.Attribute("id") == null)
                {
                    foreach (var entry in Walk(element, depth, blocked)) yield return entry;
                    continue;
                }
                var current = new Entry { Element = element, Depth = depth, InsideBlocked = blocked,
                                          Hidden = !Flag(element, "visible"), Disabled = !Flag(element, "enabled") };
                yield return current;
                var children = element;
                var getContent = (string)element.Attribute("getContent");
                if (getContent != null)
                {
                    // Content is fetched on every walk of a visible, enabled dynamic menu, whereas
                    // Word calls getContent only when the user opens the menu.
                    var content = current.Hidden || current.Disabled ? "" : (string)Call(getContent, new Control(current.Id));
                    children = String.IsNullOrEmpty(content) ? new XElement("none") : XElement.Parse(content);
                }
                foreach (var entry in Walk(children, depth + 1, blocked || current.Hidden || current.Disabled)) yield return entry;
            }
        }

        /// <summary>Prints every control, or only the named ones that are visible, with what they hold.</summary>
        public void Print(ICollection<string> only)
        {
            int shownDepth = -1;
            foreach (var entry in Walk(_customUI, 0, false))
            {
                if (only != null && (shownDepth < 0 || entry.Depth <= shownDepth))
                {
                    shownDepth = only.Contains(entry.Id) && !entry.Hidden ? entry.Depth : -1;
                    if (shownDepth < 0) continue;
                }
                var line = new string(' ', 2 * entry.Depth) + entry.Element.Name.LocalName + " " + entry.Id;
                var getLabel = (string)entry.Element.Attribute("getLabel");
                var label = getLabel != null ? (string)Call(getLabel, new Control(entry.Id))
                                             : (string)entry.Element.Attribute("label");
                if (label != null) line += " \"" + label + "\"";
                if (entry.Hidden) line += " hidden";
                if (entry.Disabled) line += " disabled";
                var image = (string)entry.Element.Attribute("image");
                if (image != null)
                {
                    using (var bitmap = (Image)Call((string)_customUI.Attribute("loadImage"), image))
                    {
                        line += string.Format(" image {0} {1}x{2}", image, bitmap.Width, bitmap.Height);
                    }
                }
                Console.WriteLine(line);
            }
        }

        public void Press(string id)
        {
            var entry = Walk(_customUI, 0, false).FirstOrDefault(e => e.Id == id);
            var onAction = entry == null ? null : (string)entry.Element.Attribute("onAction");
            if (entry == null)
                Console.WriteLine("{0}: no such control on the ribbon", id);
            else if (entry.Hidden || entry.Disabled || entry.InsideBlocked)
                Console.WriteLine("{0}: {1}, not pressed", id, entry.Hidden ? "hidden" : entry.Disabled ? "disabled" : "inside a hidden or disabled menu");
            else if (onAction == null)
                Console.WriteLine("{0}: has no action", id);
            else
            {
                Console.WriteLine("{0}: pressed", id);
                Call(onAction, new Control(id));
            }
        }
    }
}
