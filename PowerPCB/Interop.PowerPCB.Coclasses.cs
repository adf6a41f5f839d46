/*
 * Declares the managed view of the PowerPCB COM types. Each coclass interface pairs a dispatch
 * interface with its event interface, and the *_Event interfaces expose the COM source events as
 * .NET events. The partial ApplicationClass, DocumentClass and ViewClass add extern members, and
 * the runtime passes their calls to the COM object. Application redeclares its OpenDocument and
 * Quit events so that a reference of the coclass type sees one member per name. The enum supplies
 * parameter ids for ProcessParameter.
 */
namespace PowerPCB
{
    // Coclass interfaces, each built on the interfaces its *Class class declares.
    public interface Application : IPowerPCBApp, _PowerPCBAppEvents_Event
    {
        /// <summary>
        /// Returns a Document, so the caller gets the coclass interface with both the document
        /// methods and the document events, not the bare IPowerPCBDoc.
        /// </summary>
        Document ActiveDocument { get; }
        /// <summary>
        /// IndexerName names the indexer Preference, so its accessors are get_Preference and
        /// set_Preference, which are the names COM and other .NET languages see; C# callers still
        /// write app[name].
        /// </summary>
        [System.Runtime.CompilerServices.IndexerName("Preference")]
        object this[string name] { get; set; }
        /// <summary>
        /// Redeclaring with new hides the same-named members that Application inherits from both
        /// IPowerPCBApp and _PowerPCBAppEvents_Event. As a result, app.OpenDocument += h binds to
        /// this event without an ambiguity error, and Quit follows the same rule.
        /// </summary>
        new event _PowerPCBAppEvents_OpenDocumentEventHandler OpenDocument;
        new event _PowerPCBAppEvents_QuitEventHandler Quit;
    }

    public interface Document : IPowerPCBDoc, _PowerPCBDocEvents_Event
    {
        int ElectricalLayerCount { get; }
        int LayerCount { get; }
        [System.Runtime.CompilerServices.IndexerName("LayerName")]
        string this[int layer] { get; }
        PPcbUnit unit { get; set; }
    }

    public interface View : IPowerPCBView, _PowerPCBViewEvents_Event { }
    public interface objects : IPowerPCBObjs { }
    public interface label : IPowerPCBLabel { }
    public interface Text : IPowerPCBText { }
    public interface Component : IPowerPCBComp { }
    public interface Drawing : IPowerPCBDrawing { }
    public interface Library : IPowerPCBLibrary { }
    public interface Measure : IPowerPCBMeasure { }
    public interface Pin : IPowerPCBPin { }
    public interface Polyline : IPowerPCBPolyline { }
    public interface RouteSegment : IPowerPCBRouteSegment { }
    public interface SBP : IPowerPCBSBP { }
    public interface Via : IPowerPCBVia { }
    public interface Wirebond : IPowerPCBWirebond { }
    public interface AssemblyOptions : IPowerPCBAssOpts { }
    public interface AttributeTypes : IPowerPCBAttrTypes { }
    public interface AttributeType { }
    public interface Attributes : IPowerPCBAttrs { }
    public interface Attribute { }
    public interface Circle : IPowerPCBCircle { }
    public interface CBP : IPowerPCBCBP { }

    // Event interfaces: one event per _PowerPCB*Events_*EventHandler delegate.
    public interface _PowerPCBAppEvents_Event
    {
        event _PowerPCBAppEvents_OpenDocumentEventHandler OpenDocument;
        event _PowerPCBAppEvents_OverwriteLibraryItemPromptEventHandler OverwriteLibraryItemPrompt;
        event _PowerPCBAppEvents_ProgressChangeEventHandler ProgressChange;
        event _PowerPCBAppEvents_QuitEventHandler Quit;
    }

    public interface _PowerPCBDocEvents_Event
    {
        event _PowerPCBDocEvents_PositionsChangeEventHandler PositionsChange;
        event _PowerPCBDocEvents_SaveEventHandler Save;
        event _PowerPCBDocEvents_SecurityLimitEventHandler SecurityLimit;
        event _PowerPCBDocEvents_SelectionChangeEventHandler SelectionChange;
    }

    public interface _PowerPCBViewEvents_Event
    {
        event _PowerPCBViewEvents_ChangeEventHandler Change;
    }

    // Members of the coclass interfaces above that the *Class classes lack (extern, like the rest).
    // A ComImport class may not give explicit event accessors bodies, so the events OpenDocument/Quit/Save
    // are public here and the same-named methods of IPowerPCBApp/IPowerPCBDoc are explicit in the other halves.
    public partial class ApplicationClass
    {
        public virtual extern Document ActiveDocument { get; }
        /// <summary>
        /// Public, so code holding an ApplicationClass can set a preference without a cast.
        /// Reading, or setting through the indexer, needs a reference typed as Application, because
        /// the indexer below is an explicit implementation.
        /// </summary>
        public virtual extern void set_Preference(string name, object value);
        extern object Application.this[string name] { get; set; }
        public virtual extern event _PowerPCBAppEvents_OpenDocumentEventHandler OpenDocument;
        public virtual extern event _PowerPCBAppEvents_QuitEventHandler Quit;
        public virtual extern event _PowerPCBAppEvents_OverwriteLibraryItemPromptEventHandler OverwriteLibraryItemPrompt;
        public virtual extern event _PowerPCBAppEvents_ProgressChangeEventHandler ProgressChange;
    }

    public partial class DocumentClass
    {
        public virtual extern int ElectricalLayerCount { get; }
        public virtual extern int LayerCount { get; }
        /// <summary>
        /// Explicit implementation, so layer names are read only through a Document reference, as
        /// in ((Document)doc)[layer]; this code does not check the range of layer.
        /// </summary>
        extern string Document.this[int layer] { get; }
        public virtual extern PPcbUnit unit { get; set; }
        public virtual extern event _PowerPCBDocEvents_SaveEventHandler Save;
        public virtual extern event _PowerPCBDocEvents_PositionsChangeEventHandler PositionsChange;
        public virtual extern event _PowerPCBDocEvents_SecurityLimitEventHandler SecurityLimit;
        public virtual extern event _PowerPCBDocEvents_SelectionChangeEventHandler SelectionChange;
    }

    public partial class ViewClass
    {
        public virtual extern event _PowerPCBViewEvents_ChangeEventHandler Change;
    }
}

namespace PowerPCB
{
    // Parameter ids of ProcessParameter; 45 makes the named layer active.
    public enum PCBPARAMETER
    {
        pcbChangeActiveLayerWithPick = 45,
    }
}
