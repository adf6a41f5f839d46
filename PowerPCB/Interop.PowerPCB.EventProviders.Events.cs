/*
 * Implements the events of the *_Event interfaces explicitly on the three event providers. Each
 * add and remove accessor passes the handler straight to the provider's add_X or remove_X method,
 * which manages the COM connection and the sink helpers. Because the implementations are explicit,
 * these events are reachable only through an interface reference, while the add_X and remove_X
 * methods stay public.
 */
namespace PowerPCB
{
	// Joins the add_X/remove_X methods in Interop.PowerPCB.EventProviders.cs to the events of the *_Event interfaces.
	internal sealed partial class _PowerPCBAppEvents_EventProvider
	{
		/// <summary>
		/// There is no locking here; the add_X and remove_X methods take the provider lock and
		/// handle a null connection point themselves.
		/// </summary>
		event _PowerPCBAppEvents_OpenDocumentEventHandler _PowerPCBAppEvents_Event.OpenDocument { add { add_OpenDocument(value); } remove { remove_OpenDocument(value); } }
		event _PowerPCBAppEvents_OverwriteLibraryItemPromptEventHandler _PowerPCBAppEvents_Event.OverwriteLibraryItemPrompt { add { add_OverwriteLibraryItemPrompt(value); } remove { remove_OverwriteLibraryItemPrompt(value); } }
		event _PowerPCBAppEvents_ProgressChangeEventHandler _PowerPCBAppEvents_Event.ProgressChange { add { add_ProgressChange(value); } remove { remove_ProgressChange(value); } }
		event _PowerPCBAppEvents_QuitEventHandler _PowerPCBAppEvents_Event.Quit { add { add_Quit(value); } remove { remove_Quit(value); } }
	}

	internal sealed partial class _PowerPCBDocEvents_EventProvider
	{
		event _PowerPCBDocEvents_PositionsChangeEventHandler _PowerPCBDocEvents_Event.PositionsChange { add { add_PositionsChange(value); } remove { remove_PositionsChange(value); } }
		event _PowerPCBDocEvents_SaveEventHandler _PowerPCBDocEvents_Event.Save { add { add_Save(value); } remove { remove_Save(value); } }
		event _PowerPCBDocEvents_SecurityLimitEventHandler _PowerPCBDocEvents_Event.SecurityLimit { add { add_SecurityLimit(value); } remove { remove_SecurityLimit(value); } }
		event _PowerPCBDocEvents_SelectionChangeEventHandler _PowerPCBDocEvents_Event.SelectionChange { add { add_SelectionChange(value); } remove { remove_SelectionChange(value); } }
	}

	internal sealed partial class _PowerPCBViewEvents_EventProvider
	{
		event _PowerPCBViewEvents_ChangeEventHandler _PowerPCBViewEvents_Event.Change { add { add_Change(value); } remove { remove_Change(value); } }
	}
}
