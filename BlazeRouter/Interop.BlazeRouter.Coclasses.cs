/*
 * Declares the combined interfaces that the COM classes implement, each joining a dual method
 * interface with its event interface where one exists. Also declares the event interfaces listing
 * the events each class raises. The partial event provider classes here implement those event
 * interfaces explicitly, forwarding every add and remove to an add_ or remove_ method of the same
 * class.
 */
namespace BlazeRouter
{
    using System;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Adds ActiveDocument to the inherited method and event interfaces. Quit is both a method and
    /// an event in its bases. Redeclaring the event with new makes Quit on an Application reference
    /// mean the event, so the method must be called through IBlazeRouterApplication.
    /// </summary>
    public interface Application : IBlazeRouterApplication, _BlazeRouterAppEvents_Event
    {
        Document ActiveDocument { get; }
        new event _BlazeRouterAppEvents_QuitEventHandler Quit;
    }

    /// <summary>
    /// IndexerName renames the indexer Preference, the name COM and reflection see, while C#
    /// callers still write doc[name]. Values go in and out as object.
    /// </summary>
    public interface Document : IBlazeRouterDocument, _BlazeRouterDocEvents_Event
    {
        BlazeUnitType Unit { get; }
        [IndexerName("Preference")]
        object this[string name] { get; set; }
    }

    /// <summary>
    /// These interfaces let the coclass names serve as types. Each joins its method interface, and
    /// Checker and Router also take on their event interfaces.
    /// </summary>
    public interface objects : IBlazeRouterObjects { }
    public interface Checker : IBlazeRouterChecker, _BlazeRouterCheckerEvents_Event { }
    public interface Component : IBlazeRouterComponent { }
    public interface Pin : IBlazeRouterPin { }
    public interface Router : IBlazeRouterRouter, _BlazeRouterRouterEvents_Event { }
    /// <summary>
    /// Declares nothing and inherits nothing, so a StrategyPass reference exposes no members.
    /// </summary>
    public interface StrategyPass { }
    public interface StrategyPasses : IBlazeRouterStrategyPasses { }
    public interface Via : IBlazeRouterVia { }

    /// <summary>
    /// Events the application raises. Each uses the delegate type declared with
    /// _BlazeRouterAppEvents.
    /// </summary>
    public interface _BlazeRouterAppEvents_Event
    {
        event _BlazeRouterAppEvents_QuitEventHandler Quit;
        event _BlazeRouterAppEvents_OpenDocumentEventHandler OpenDocument;
        event _BlazeRouterAppEvents_StandardDialogEventHandler StandardDialog;
        event _BlazeRouterAppEvents_ProgressChangeEventHandler ProgressChange;
    }

    public interface _BlazeRouterDocEvents_Event
    {
        event _BlazeRouterDocEvents_SelectionChangeEventHandler SelectionChange;
        event _BlazeRouterDocEvents_SaveEventHandler Save;
        event _BlazeRouterDocEvents_RoutingLimitEventHandler RoutingLimit;
        event _BlazeRouterDocEvents_SecurityLimitEventHandler SecurityLimit;
    }

    public interface _BlazeRouterRouterEvents_Event
    {
        event _BlazeRouterRouterEvents_PassCompleteEventHandler PassComplete;
        event _BlazeRouterRouterEvents_RouteCompleteEventHandler RouteComplete;
        event _BlazeRouterRouterEvents_PassStartEventHandler PassStart;
        event _BlazeRouterRouterEvents_PauseEventHandler Pause;
        event _BlazeRouterRouterEvents_ResumeEventHandler Resume;
    }

    public interface _BlazeRouterCheckerEvents_Event
    {
        event _BlazeRouterCheckerEvents_CheckingCompleteEventHandler CheckingComplete;
        event _BlazeRouterCheckerEvents_PassStartedEventHandler PassStarted;
        event _BlazeRouterCheckerEvents_PassCompleteEventHandler PassComplete;
    }

    internal sealed partial class _BlazeRouterAppEvents_EventProvider
    {
        /// <summary>
        /// Explicit implementations keep these events off the class's public surface. Each accessor
        /// only forwards value to the matching add_ or remove_ method.
        /// </summary>
        event _BlazeRouterAppEvents_QuitEventHandler _BlazeRouterAppEvents_Event.Quit { add { add_Quit(value); } remove { remove_Quit(value); } }
        event _BlazeRouterAppEvents_OpenDocumentEventHandler _BlazeRouterAppEvents_Event.OpenDocument { add { add_OpenDocument(value); } remove { remove_OpenDocument(value); } }
        event _BlazeRouterAppEvents_StandardDialogEventHandler _BlazeRouterAppEvents_Event.StandardDialog { add { add_StandardDialog(value); } remove { remove_StandardDialog(value); } }
        event _BlazeRouterAppEvents_ProgressChangeEventHandler _BlazeRouterAppEvents_Event.ProgressChange { add { add_ProgressChange(value); } remove { remove_ProgressChange(value); } }
    }

    internal sealed partial class _BlazeRouterRouterEvents_EventProvider
    {
        /// <summary>
        /// Same forwarding for the five router events.
        /// </summary>
        event _BlazeRouterRouterEvents_PassCompleteEventHandler _BlazeRouterRouterEvents_Event.PassComplete { add { add_PassComplete(value); } remove { remove_PassComplete(value); } }
        event _BlazeRouterRouterEvents_RouteCompleteEventHandler _BlazeRouterRouterEvents_Event.RouteComplete { add { add_RouteComplete(value); } remove { remove_RouteComplete(value); } }
        event _BlazeRouterRouterEvents_PassStartEventHandler _BlazeRouterRouterEvents_Event.PassStart { add { add_PassStart(value); } remove { remove_PassStart(value); } }
        event _BlazeRouterRouterEvents_PauseEventHandler _BlazeRouterRouterEvents_Event.Pause { add { add_Pause(value); } remove { remove_Pause(value); } }
        event _BlazeRouterRouterEvents_ResumeEventHandler _BlazeRouterRouterEvents_Event.Resume { add { add_Resume(value); } remove { remove_Resume(value); } }
    }

    internal sealed partial class _BlazeRouterCheckerEvents_EventProvider
    {
        /// <summary>
        /// Same forwarding for the three checker events.
        /// </summary>
        event _BlazeRouterCheckerEvents_CheckingCompleteEventHandler _BlazeRouterCheckerEvents_Event.CheckingComplete { add { add_CheckingComplete(value); } remove { remove_CheckingComplete(value); } }
        event _BlazeRouterCheckerEvents_PassStartedEventHandler _BlazeRouterCheckerEvents_Event.PassStarted { add { add_PassStarted(value); } remove { remove_PassStarted(value); } }
        event _BlazeRouterCheckerEvents_PassCompleteEventHandler _BlazeRouterCheckerEvents_Event.PassComplete { add { add_PassComplete(value); } remove { remove_PassComplete(value); } }
    }
}
