// Plain stand-in for the layout editor, the host program the toolbar drives through PowerPCB.Application.
// The real program cannot run here; this one keeps a design read from a small text file (see README),
// prints one line on standard output for every call it receives, and changes what it reports when a
// call sets something. It is "running" while it has a design open: the setting LAYOUT_DESIGN (an
// environment variable) names the file; with none, creating it fails as attaching to no program does.
// Replacing the design file reopens it (OpenDocument); deleting it quits (Quit).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using PowerPCB;

namespace Stubs
{
    [ProgId("PowerPCB.Application")]
    public class LayoutProgram : Application
    {
        private readonly string designPath;
        private readonly System.Windows.Forms.Timer watch = new System.Windows.Forms.Timer { Interval = 200 };
        private DateTime designTime;
        private LayoutDesign design;
        private readonly Dictionary<string, object> preferences = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);

        public LayoutProgram()
        {
            designPath = Environment.GetEnvironmentVariable("LAYOUT_DESIGN");
            if (string.IsNullOrEmpty(designPath) || !File.Exists(designPath))
                throw new InvalidOperationException("The layout program has no design open (LAYOUT_DESIGN)");
            Open();
            // A Windows Forms timer ticks on the thread that created it, the toolbar's UI thread.
            watch.Tick += (sender, e) => Watch();
            watch.Start();
        }

        /// <summary>
        /// Every call the stub receives is written to standard output with this prefix; the real
        /// layout program prints no such trace of automation calls.
        /// </summary>
        internal static void Log(string call) { Console.WriteLine("layout: " + call); }

        // The document object stays the same when the program opens another design into it.
        private void Open()
        {
            designTime = File.GetLastWriteTimeUtc(designPath);
            if (design == null) design = new LayoutDesign();
            design.Load(designPath);
        }

        private void Watch()
        {
            if (!File.Exists(designPath))
            {
                watch.Stop();
                Log("quits");
                Quit?.Invoke();
            }
            else if (File.GetLastWriteTimeUtc(designPath) != designTime)
            {
                Open();
                Log("opens " + designPath);
                OpenDocument?.Invoke(design);
            }
        }

        public event _PowerPCBAppEvents_OpenDocumentEventHandler OpenDocument;
        public event _PowerPCBAppEvents_QuitEventHandler Quit;

        public Document ActiveDocument { get { Log("ActiveDocument"); return design; } }

        object Application.this[string name]
        {
            get { Log("Preference(" + name + ")"); object value; preferences.TryGetValue(name, out value); return value; }
            set { set_Preference(name, value); }
        }

        public void set_Preference(string name, object value)
        {
            Log("Preference(" + name + ") = " + value);
            preferences[name] = value;
        }

        public void ProcessCommand(int ID)
        {
            Log("ProcessCommand(" + ID + ")");
            // Only command 131 has an effect in this stub, and only as the flag that lets later
            // ProcessParameter calls change layers and items; the real program carries out
            // whichever command the ID names.
            design.Command(ID);
        }

        public void ProcessParameter(int ID, object value)
        {
            Log("ProcessParameter(" + ID + ", \"" + value + "\")");
            design.Parameter(ID, Convert.ToString(value));
        }

        public void RunMacro(string filename, string macroname)
        {
            Log("RunMacro(" + filename + ", " + macroname + ")");
            // The macro is not run in this stub: its file is read and each line echoed to standard
            // output, whereas the real program executes the named macro.
            foreach (string line in File.ReadAllLines(filename))
                Log("  " + line);
        }

        // Members of the automation interface that the toolbar never calls.
        Document IPowerPCBApp.OpenDocument(string filename) { throw new NotImplementedException(); }
        /// <summary>
        /// Calling any member in this group throws NotImplementedException in this stub, whereas
        /// the real application carries the call out.
        /// </summary>
        void IPowerPCBApp.Quit() { throw new NotImplementedException(); }
        public void LockServer() { throw new NotImplementedException(); }
        public void UnlockServer() { throw new NotImplementedException(); }
        public void ProcessPointer(int ID, double x, double y, PPcbUnit unit) { throw new NotImplementedException(); }
        public int RegisterSink(object sink) { throw new NotImplementedException(); }
        public void UnRegisterSink(int sinkID) { throw new NotImplementedException(); }
        public void RegisterSinkNotification(int sinkID, int eventID) { throw new NotImplementedException(); }
        public void UnRegisterSinkNotification(int sinkID, int eventID) { throw new NotImplementedException(); }
        public int StrNumCmp(string str1, string str2) { throw new NotImplementedException(); }
        public Measure Measure(object value, string DefaultUnit) { throw new NotImplementedException(); }
        public objects GetLibraryItems(PPcbLibraryItemType type, string Name) { throw new NotImplementedException(); }
        public void ExportLibraryItems(string filename, objects pLibItems) { throw new NotImplementedException(); }
        public Library CreateLibrary(string filename, bool bReplaceExistedLib) { throw new NotImplementedException(); }
        public string get_MRU_Entry(int idx) { throw new NotImplementedException(); }
        public string get_MRU_EntryDisp(int idx) { throw new NotImplementedException(); }
        public void Execute(string filename, string arg) { throw new NotImplementedException(); }
        public void OnDisableWelcomeScreen(object value) { throw new NotImplementedException(); }
        public Document OpenDocumentWS(string filename) { throw new NotImplementedException(); }
        /// <summary>
        /// These events take handlers but keep none, so they never fire in this stub, unlike the
        /// real program's events.
        /// </summary>
        public event _PowerPCBAppEvents_OverwriteLibraryItemPromptEventHandler OverwriteLibraryItemPrompt { add { } remove { } }
        public event _PowerPCBAppEvents_ProgressChangeEventHandler ProgressChange { add { } remove { } }
    }

    /// <summary>
    /// The open design: its layers, the visibility of its items, its unit and its objects. Design file lines:
    ///   UNIT Mils|Inch|Metric
    ///   LAYER number electrical(Y/N) visible(Y/N) name
    ///   ITEM PADS|TRACKS|VIAS|LINES|TEXT|COPPER|ERRORS|TOP_COMPONENT|BOTTOM_COMPONENT|ATTRIBUTES|KEEPOUTS|REFDES|PARTTYPES Y/N
    ///   NET name layers-of-each-connection... [S]      e.g. NET GND 1,2 3 S
    ///   PIN|VIA|TRACK|CONNECTION net(or -) x y [S]     S: the object is selected
    /// </summary>
    public class LayoutDesign : Document
    {
        // The display-colors dialog's item numbers (ProcessParameter 3406) and the export's names for them.
        private static readonly Dictionary<int, string> itemNames = new Dictionary<int, string>
        {
            { 343, "PADS" }, { 344, "TRACKS" }, { 345, "VIAS" }, { 346, "LINES" }, { 347, "TEXT" }, { 348, "COPPER" },
            { 349, "ERRORS" }, { 524, "REFDES" }, { 525, "PARTTYPES" }, { 526, "ATTRIBUTES" }, { 527, "KEEPOUTS" },
            { 10350, "TOP_COMPONENT" }, { 10351, "BOTTOM_COMPONENT" }, { 557, "CONNECTIONS" }, { 484, "UNROUTES" },
        };

        private class Layer { public string Name; public bool Electrical; public bool Visible; }

        private readonly SortedDictionary<int, Layer> layers = new SortedDictionary<int, Layer>();
        private readonly Dictionary<string, string> items = new Dictionary<string, string>();
        private readonly List<LayoutObject> all = new List<LayoutObject>();
        private PPcbUnit currentUnit = PPcbUnit.ppcbUnitMils;
        private bool colorsDialogOpen;

        public void Load(string path)
        {
            layers.Clear();
            items.Clear();
            all.Clear();
            var nets = new Dictionary<string, LayoutObject>();
            foreach (string text in File.ReadAllLines(path))
            {
                string[] f = text.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
                if (f.Length == 0 || f[0].StartsWith("#")) continue;
                bool selected = f[f.Length - 1] == "S";
                switch (f[0])
                {
                    case "UNIT":
                        currentUnit = (PPcbUnit)Enum.Parse(typeof(PPcbUnit), "ppcbUnit" + f[1], true);
                        break;
                    case "LAYER":
                        layers[int.Parse(f[1])] = new Layer { Electrical = f[2] == "Y", Visible = f[3] == "Y", Name = string.Join(" ", f.Skip(4)) };
                        break;
                    case "ITEM":
                        items[f[1]] = f[2];
                        break;
                    case "NET":
                        var net = new LayoutObject(PPcbObjectType.ppcbObjectTypeNet, selected) { Name = f[1] };
                        net.Net = net;
                        foreach (string routed in f.Skip(2).Where(t => t != "S"))
                            net.Connections.Add(new LayoutObject(PPcbObjectType.ppcbObjectTypeConnection, false)
                            {
                                Net = net,
                                RouteSegments = routed.Split(',').Select(l => (object)new LayoutObject(PPcbObjectType.ppcbObjectTypeRouteSegment, false) { Net = net, Layer = int.Parse(l) }).ToList(),
                            });
                        nets[net.Name] = net;
                        all.Add(net);
                        break;
                    default:
                        var type = f[0] == "PIN" ? PPcbObjectType.ppcbObjectTypePin : f[0] == "VIA" ? PPcbObjectType.ppcbObjectTypeVia
                            : f[0] == "TRACK" ? PPcbObjectType.ppcbObjectTypeRouteSegment : PPcbObjectType.ppcbObjectTypeConnection;
                        LayoutObject owner = f[1] == "-" ? null : nets[f[1]];
                        all.Add(new LayoutObject(type, selected)
                        {
                            Net = owner,
                            PositionX = double.Parse(f[2], System.Globalization.CultureInfo.InvariantCulture),
                            PositionY = double.Parse(f[3], System.Globalization.CultureInfo.InvariantCulture),
                            Connections = owner == null ? new List<object>() : owner.Connections,
                        });
                        break;
                }
            }
        }

        internal void Command(int id)
        {
            if (id == 131) colorsDialogOpen = true;
        }

        internal void Parameter(int id, string value)
        {
            if (!colorsDialogOpen) return;
            if (id == 3401)
                colorsDialogOpen = false;
            else if (id == 3407 && value.Length > 31)
            {
                // "<layer name padded to 31>360 <0|1>"
                string name = value.Substring(0, 31).TrimEnd();
                foreach (Layer layer in layers.Values.Where(l => l.Name == name))
                    layer.Visible = value.EndsWith("1");
            }
            else if (id == 3406)
            {
                // "<item> <value>"
                string[] f = value.Split(' ');
                string item;
                if (itemNames.TryGetValue(int.Parse(f[0]), out item))
                    items[item] = f[1] == "0" ? "N" : "Y";
            }
        }

        public int ElectricalLayerCount { get { LayoutProgram.Log("ElectricalLayerCount"); return layers.Values.Count(l => l.Electrical); } }
        public int LayerCount { get { LayoutProgram.Log("LayerCount"); return layers.Count; } }
        string Document.this[int layer] { get { return get_LayerName(layer); } }

        public string get_LayerName(int layer)
        {
            LayoutProgram.Log("LayerName(" + layer + ")");
            Layer found;
            return layers.TryGetValue(layer, out found) ? found.Name : "";
        }

        public PPcbUnit unit
        {
            get { LayoutProgram.Log("unit"); return currentUnit; }
            set { LayoutProgram.Log("unit = " + value); currentUnit = value; }
        }

        public objects GetObjects(PPcbObjectType type, string value, bool selected)
        {
            LayoutProgram.Log("GetObjects(" + type + ", \"" + value + "\", " + selected + ")");
            return new LayoutObjects(all.Where(o => (type == PPcbObjectType.ppcbObjectTypeAll || o.ObjectType == type) && (o.Selected || !selected)));
        }

        /// <summary>Writes the layers and item visibilities in the layout program's ASCII form.</summary>
        public int ExportASCII(string Name, PPcbASCIISections sections, PPcbASCIIVersion ver, PPcbAttrFlags expandAttrs)
        {
            // The sections, version and attribute flags are only logged; whatever they hold, this
            // stub writes just the layer and visibility blocks, whereas the real export writes the
            // sections asked for in the given format version.
            LayoutProgram.Log("ExportASCII(" + Name + ", " + (int)sections + ", " + (int)ver + ", " + (int)expandAttrs + ")");
            bool many = layers.Count > 30;
            var lines = new List<string> { many ? "!ASCII-EXPORT-250L!" : "!ASCII-EXPORT!" };
            for (int n = 1; n <= (many ? 46 : 30); n++)
            {
                Layer layer;
                layers.TryGetValue(n, out layer);
                lines.Add("LAYER " + n);
                lines.Add("LAYER_NAME " + (layer == null ? "Layer_" + n : layer.Name));
                lines.Add("LAYER_TYPE " + (layer != null && layer.Electrical ? "ROUTING" : "UNASSIGNED"));
                lines.Add("VISIBLE " + (layer != null && layer.Visible ? "Y" : "N"));
                lines.Add("{");
                lines.Add("}");
            }
            lines.Add("VISIBILITY DATA");
            lines.Add("{");
            lines.AddRange(items.Select(i => i.Key + " " + i.Value));
            lines.Add("}");
            lines.Add("*END*     OF ASCII OUTPUT FILE");
            File.WriteAllLines(Name, lines);
            return 0;
        }

        // Members of the automation interface that the toolbar never calls.
        public double get_OriginY(PPcbUnit unit) { throw new NotImplementedException(); }
        public void set_GridX(PPcbGridType type, PPcbUnit unit, double x) { throw new NotImplementedException(); }
        public double get_GridX(PPcbGridType type, PPcbUnit unit) { throw new NotImplementedException(); }
        public void set_GridY(PPcbGridType type, PPcbUnit unit, double y) { throw new NotImplementedException(); }
        public double get_GridY(PPcbGridType type, PPcbUnit unit) { throw new NotImplementedException(); }
        public void set_Preference(string Name, object value) { throw new NotImplementedException(); }
        public object get_Preference(string Name) { throw new NotImplementedException(); }
        public PPcbLayerType get_LayerType(int layer) { throw new NotImplementedException(); }
        public double get_BoardOutlineSurface(PPcbUnit unit) { throw new NotImplementedException(); }
        public void Activate() { throw new NotImplementedException(); }
        public void SelectObjects(PPcbObjectType type, string value, bool Select) { throw new NotImplementedException(); }
        void IPowerPCBDoc.Save() { throw new NotImplementedException(); }
        public void SaveAs(string Name) { throw new NotImplementedException(); }
        public int ImportNetList(string Name) { throw new NotImplementedException(); }
        public int ExportNetList(string Name, PPcbASCIIVersion ver) { throw new NotImplementedException(); }
        public int ImportECOFile(string Name) { throw new NotImplementedException(); }
        public int ExportECOFile(string Name) { throw new NotImplementedException(); }
        public int CheckASCII(string Name, string ignoreNet) { throw new NotImplementedException(); }
        public int ExportRules(string Name, PPcbASCIIVersion ver) { throw new NotImplementedException(); }
        public objects GetPlacedComponents(bool bPlaced) { throw new NotImplementedException(); }
        public bool get_LayerEnabled(int layer) { throw new NotImplementedException(); }
        public Text AddText(string Text, int layer, double posX, double posY, double Height, double LineWidth, PPcbUnit unit, double Orientation, bool Mirror) { throw new NotImplementedException(); }
        /// <summary>
        /// As in the application stub, these document events keep no handlers and never fire,
        /// unlike those of the real program's document.
        /// </summary>
        public event _PowerPCBDocEvents_PositionsChangeEventHandler PositionsChange { add { } remove { } }
        public event _PowerPCBDocEvents_SaveEventHandler Save { add { } remove { } }
        public event _PowerPCBDocEvents_SecurityLimitEventHandler SecurityLimit { add { } remove { } }
        public event _PowerPCBDocEvents_SelectionChangeEventHandler SelectionChange { add { } remove { } }
    }

    /// <summary>A pin, via, net, connection or route segment of the design, as GetObjects hands it out.</summary>
    public class LayoutObject
    {
        public LayoutObject(PPcbObjectType type, bool selected) { ObjectType = type; Selected = selected; }
        public PPcbObjectType ObjectType { get; private set; }
        internal bool Selected { get; private set; }
        public string Name { get; set; }
        public LayoutObject Net { get; set; }
        public double PositionX { get; set; }
        public double PositionY { get; set; }
        public int Layer { get; set; }
        public List<object> Connections { get; set; } = new List<object>();
        public List<object> RouteSegments { get; set; } = new List<object>();
    }

    /// <summary>The collection GetObjects returns.</summary>
    public class LayoutObjects : objects
    {
        private readonly List<LayoutObject> found;
        public LayoutObjects(IEnumerable<LayoutObject> found) { this.found = found.ToList(); }
        public int Count { get { return found.Count; } }
        public IEnumerator GetEnumerator() { return found.GetEnumerator(); }

        // Members of the automation interface that the toolbar never calls.
        public PPcbObjectType get_ItemType(object index) { throw new NotImplementedException(); }
        public int get_Next(int index, PPcbObjectType type) { throw new NotImplementedException(); }
        /// <summary>
        /// Changing, sorting or selecting through this collection throws NotImplementedException in
        /// this stub, whereas the real collection acts on its objects.
        /// </summary>
        public void Add(object @object) { throw new NotImplementedException(); }
        public void Merge(objects objects) { throw new NotImplementedException(); }
        public void Remove(object index) { throw new NotImplementedException(); }
        public void Reset() { throw new NotImplementedException(); }
        public void Select(bool bSelect) { throw new NotImplementedException(); }
        public void Sort() { throw new NotImplementedException(); }
    }
}
