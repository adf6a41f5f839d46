// Plain stand-in for the router, the host program the toolbar drives through BlazeRouter.Application.
// The real program cannot run here; this one keeps a design read from a small text file (see README),
// prints one line on standard output for every call it receives, and changes what it reports when a
// macro it runs sets something. It is "running" while it has a design open: the setting ROUTER_DESIGN
// (an environment variable) names the file; with none, creating it fails as attaching to no program
// does. Deleting the design file quits (Quit).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using BlazeRouter;

namespace Stubs
{
    [ProgId("BlazeRouter.Application")]
    public class RouterProgram : Application
    {
        private readonly string designPath;
        private readonly System.Windows.Forms.Timer watch = new System.Windows.Forms.Timer { Interval = 200 };
        private readonly RouterDesign design;

        public RouterProgram()
        {
            designPath = Environment.GetEnvironmentVariable("ROUTER_DESIGN");
            if (string.IsNullOrEmpty(designPath) || !File.Exists(designPath))
                throw new InvalidOperationException("The router has no design open (ROUTER_DESIGN)");
            design = new RouterDesign(designPath);
            // A Windows Forms timer ticks on the thread that created it, the toolbar's UI thread.
            watch.Tick += (sender, e) => Watch();
            watch.Start();
        }

        internal static void Log(string call) { Console.WriteLine("router: " + call); }

        private void Watch()
        {
            if (File.Exists(designPath)) return;
            watch.Stop();
            Log("quits");
            Quit?.Invoke();
        }

        public event _BlazeRouterAppEvents_QuitEventHandler Quit;

        public Document ActiveDocument { get { Log("ActiveDocument"); return design; } }

        public void RunMacro(string filename, string macroname)
        {
            Log("RunMacro(" + filename + ", " + macroname + ")");
            foreach (string line in File.ReadAllLines(filename))
            {
                Log("  " + line);
                design.Run(line);
            }
        }

        // Members of the automation interface that the toolbar never calls.
        Document IBlazeRouterApplication.OpenDocument(string filename) { throw new NotImplementedException(); }
        void IBlazeRouterApplication.Quit() { throw new NotImplementedException(); }
        public int StrNumCmp(string str1, string str2) { throw new NotImplementedException(); }
        public Document OpenTempDocument(string filename) { throw new NotImplementedException(); }
        public string get_MRU_EntryDisp(int idx) { throw new NotImplementedException(); }
        public string get_MRU_Entry(int idx) { throw new NotImplementedException(); }
        public void Execute(string filename, string arg) { throw new NotImplementedException(); }
        public void OnDisableWelcomeScreen(object value) { throw new NotImplementedException(); }
        public Document OpenDocumentNoLock(string filename) { throw new NotImplementedException(); }
        public event _BlazeRouterAppEvents_OpenDocumentEventHandler OpenDocument { add { } remove { } }
        public event _BlazeRouterAppEvents_StandardDialogEventHandler StandardDialog { add { } remove { } }
        public event _BlazeRouterAppEvents_ProgressChangeEventHandler ProgressChange { add { } remove { } }
    }

    /// <summary>
    /// The open design: its unit and its objects. Design file lines:
    ///   UNIT Mils|Inch|Metric
    ///   PIN|VIA net(or -) x y [S]      S: the object is selected; e.g. PIN GND 5.5 7 S
    /// The macro statement DlgGeneralOptions.DesignUnits = "Millimeters"|"Mils"|"Inches" sets the unit.
    /// </summary>
    public class RouterDesign : Document
    {
        private const string DesignUnits = "DlgGeneralOptions.DesignUnits =";

        // The general options' names for the units, as a macro sets them.
        private static readonly Dictionary<string, BlazeUnitType> unitNames = new Dictionary<string, BlazeUnitType>
        {
            { "\"Millimeters\"", BlazeUnitType.blazeUnitMetric }, { "\"Mils\"", BlazeUnitType.blazeUnitMils }, { "\"Inches\"", BlazeUnitType.blazeUnitInch },
        };

        private readonly List<RouterObject> all = new List<RouterObject>();
        private BlazeUnitType currentUnit = BlazeUnitType.blazeUnitMils;

        public RouterDesign(string path)
        {
            var nets = new Dictionary<string, RouterObject>();
            foreach (string text in File.ReadAllLines(path))
            {
                string[] f = text.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
                if (f.Length == 0 || f[0].StartsWith("#")) continue;
                if (f[0] == "UNIT")
                {
                    currentUnit = (BlazeUnitType)Enum.Parse(typeof(BlazeUnitType), "blazeUnit" + f[1], true);
                    continue;
                }
                RouterObject net = null;
                if (f[1] != "-" && !nets.TryGetValue(f[1], out net))
                    nets[f[1]] = net = new RouterObject(BlazeObjectType.blazeObjectTypeNet, false) { Name = f[1] };
                all.Add(new RouterObject(f[0] == "PIN" ? BlazeObjectType.blazeObjectTypePin : BlazeObjectType.blazeObjectTypeVia, f[f.Length - 1] == "S")
                {
                    Net = net,
                    PositionX = double.Parse(f[2], System.Globalization.CultureInfo.InvariantCulture),
                    PositionY = double.Parse(f[3], System.Globalization.CultureInfo.InvariantCulture),
                });
            }
        }

        /// <summary>Carries out a statement of a macro the router runs, where it changes what the design reports.</summary>
        internal void Run(string statement)
        {
            string s = statement.Trim();
            BlazeUnitType unit;
            if (s.StartsWith(DesignUnits) && unitNames.TryGetValue(s.Substring(DesignUnits.Length).Trim(), out unit))
                currentUnit = unit;
        }

        public BlazeUnitType Unit { get { RouterProgram.Log("Unit"); return currentUnit; } }

        object Document.this[string name]
        {
            get { throw new NotImplementedException(); }
            set { RouterProgram.Log("Preference(" + name + ") = " + value); }
        }

        public objects GetObjects(BlazeObjectType type, string value, bool selected)
        {
            RouterProgram.Log("GetObjects(" + type + ", \"" + value + "\", " + selected + ")");
            return new RouterObjects(all.Where(o => (type == BlazeObjectType.blazeObjectTypeAll || o.ObjectType == type) && (o.Selected || !selected)));
        }

        // Members of the automation interface that the toolbar never calls.
        public void Activate() { throw new NotImplementedException(); }
        public void SelectObjects(BlazeObjectType type, string value, bool bSelect) { throw new NotImplementedException(); }
        void IBlazeRouterDocument.Save() { throw new NotImplementedException(); }
        public void SaveAs(string Name) { throw new NotImplementedException(); }
        public void SaveTemp() { throw new NotImplementedException(); }
        public void SaveAsTemp(string Name) { throw new NotImplementedException(); }
        public void Unroute() { throw new NotImplementedException(); }
        public void TestabilityReport(string Name) { throw new NotImplementedException(); }
        public void SaveNoLock() { throw new NotImplementedException(); }
        public void SaveAsNoLock(string Name) { throw new NotImplementedException(); }
        public event _BlazeRouterDocEvents_SelectionChangeEventHandler SelectionChange { add { } remove { } }
        public event _BlazeRouterDocEvents_SaveEventHandler Save { add { } remove { } }
        public event _BlazeRouterDocEvents_RoutingLimitEventHandler RoutingLimit { add { } remove { } }
        public event _BlazeRouterDocEvents_SecurityLimitEventHandler SecurityLimit { add { } remove { } }
    }

    /// <summary>A pin, via or net of the design, as GetObjects hands it out.</summary>
    public class RouterObject
    {
        public RouterObject(BlazeObjectType type, bool selected) { ObjectType = type; Selected = selected; }
        public BlazeObjectType ObjectType { get; private set; }
        internal bool Selected { get; private set; }
        public string Name { get; set; }
        public RouterObject Net { get; set; }
        public double PositionX { get; set; }
        public double PositionY { get; set; }
    }

    /// <summary>The collection GetObjects returns.</summary>
    public class RouterObjects : objects
    {
        private readonly List<RouterObject> found;
        public RouterObjects(IEnumerable<RouterObject> found) { this.found = found.ToList(); }
        public int Count { get { return found.Count; } }
        public IEnumerator GetEnumerator() { return found.GetEnumerator(); }

        // Members of the automation interface that the toolbar never calls.
        public BlazeObjectType get_ItemType(object index) { throw new NotImplementedException(); }
        public int get_Next(int index, BlazeObjectType Type) { throw new NotImplementedException(); }
        public void Add(object pObject) { throw new NotImplementedException(); }
        public void Merge(objects objects) { throw new NotImplementedException(); }
        public void Remove(object index) { throw new NotImplementedException(); }
        public void Reset() { throw new NotImplementedException(); }
        public void Select(bool bSelect) { throw new NotImplementedException(); }
        public void Sort() { throw new NotImplementedException(); }
    }
}
