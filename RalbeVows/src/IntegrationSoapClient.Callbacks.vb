' Keeps, for each numbered operation, a multicast delegate field that holds the handlers
' registered for it, and exposes a matching Add and Remove method for each field. Every method
' builds a new delegate with System.Delegate.Combine or System.Delegate.Remove and assigns it
' back, so each field always holds the whole current handler chain or Nothing when the chain is
' empty. All methods are marked Synchronized, so on one client instance they run one at a time
' under the lock on the client object itself. Because of that, concurrent registrations cannot
' overwrite each other. A multicast delegate calls its handlers in the order they were added, so
' the order of Add calls sets the order of notification.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Partial Public NotInheritable Class IntegrationSoapClient
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Holds the operation 02 chain as one OperationCompletedHandler52 value; it starts as Nothing,
    ''' meaning no handlers, and in this class it is only replaced through AddOperation02Completed
    ''' and RemoveOperation02Completed.
    ''' </summary>
    Private _operation02Callback As OperationCompletedHandler52
    ''' <summary>
    ''' The operation number and the handler type number are unrelated (operation 03 uses
    ''' OperationCompletedHandler51), so look up the type here rather than deriving it from the
    ''' operation number.
    ''' </summary>
    Private _operation03Callback As OperationCompletedHandler51
    ''' <summary>
    ''' Each field is per instance, so two client objects keep separate chains and registering on
    ''' one never notifies handlers of the other.
    ''' </summary>
    Private _operation04Callback As OperationCompletedHandler77
    Private _operation05Callback As OperationCompletedHandler78
    ''' <summary>
    ''' A stored delegate references its target object, so any object whose method is registered
    ''' here stays reachable for as long as this client holds the chain.
    ''' </summary>
    Private _operation06Callback As OperationCompletedHandler108
    Private _operation07Callback As OperationCompletedHandler181
    Private _operation08Callback As OperationCompletedHandler23
    Private _operation09Callback As OperationCompletedHandler59
    Private _operation10Callback As OperationCompletedHandler29
    Private _operation11Callback As OperationCompletedHandler39
    Private _operation12Callback As OperationCompletedHandler40
    Private _operation13Callback As OperationCompletedHandler41
    Private _operation14Callback As OperationCompletedHandler75
    Private _operation15Callback As OperationCompletedHandler64
    Private _operation16Callback As OperationCompletedHandler42
    Private _operation17Callback As OperationCompletedHandler95
    Private _operation18Callback As OperationCompletedHandler99
    Private _operation19Callback As OperationCompletedHandler100
    Private _operation20Callback As OperationCompletedHandler96
    Private _operation21Callback As OperationCompletedHandler101
    Private _operation22Callback As OperationCompletedHandler102
    Private _operation23Callback As OperationCompletedHandler97
    Private _operation24Callback As OperationCompletedHandler118
    Private _operation25Callback As OperationCompletedHandler119
    Private _operation26Callback As OperationCompletedHandler107
    Private _operation27Callback As OperationCompletedHandler162
    Private _operation28Callback As OperationCompletedHandler149
    Private _operation29Callback As OperationCompletedHandler167
    Private _operation30Callback As OperationCompletedHandler151
    Private _operation31Callback As OperationCompletedHandler150
    Private _operation32Callback As OperationCompletedHandler17
    ''' <summary>
    ''' Operation 33 uses OperationCompletedHandler127 while operation 34 uses
    ''' OperationCompletedHandler125; neighbouring operations do not have neighbouring type numbers.
    ''' </summary>
    Private _operation33Callback As OperationCompletedHandler127
    Private _operation34Callback As OperationCompletedHandler125
    Private _operation35Callback As OperationCompletedHandler126
    Private _operation36Callback As OperationCompletedHandler128
    Private _operation37Callback As OperationCompletedHandler32
    Private _operation38Callback As OperationCompletedHandler117
    Private _operation39Callback As OperationCompletedHandler163
    Private _operation40Callback As OperationCompletedHandler98
    Private _operation41Callback As OperationCompletedHandler120
    Private _operation42Callback As OperationCompletedHandler65
    Private _operation43Callback As OperationCompletedHandler170
    Private _operation44Callback As OperationCompletedHandler169
    Private _operation45Callback As OperationCompletedHandler83
    Private _operation46Callback As OperationCompletedHandler66
    Private _operation47Callback As OperationCompletedHandler6
    Private _operation48Callback As OperationCompletedHandler34
    Private _operation49Callback As OperationCompletedHandler68
    Private _operation50Callback As OperationCompletedHandler46
    Private _operation51Callback As OperationCompletedHandler67
    Private _operation52Callback As OperationCompletedHandler87
    Private _operation53Callback As OperationCompletedHandler88
    Private _operation54Callback As OperationCompletedHandler69
    Private _operation55Callback As OperationCompletedHandler89
    Private _operation56Callback As OperationCompletedHandler139
    Private _operation57Callback As OperationCompletedHandler202
    Private _operation58Callback As OperationCompletedHandler131
    Private _operation59Callback As OperationCompletedHandler154
    Private _operation60Callback As OperationCompletedHandler153
    Private _operation61Callback As OperationCompletedHandler132
    Private _operation62Callback As OperationCompletedHandler152
    Private _operation63Callback As OperationCompletedHandler159
    ''' <summary>
    ''' Operation 64 is paired with OperationCompletedHandler1, the lowest type number in the list,
    ''' which again shows the numbering carries no order.
    ''' </summary>
    Private _operation64Callback As OperationCompletedHandler1
    ''' <summary>
    ''' The field type must be the same as the parameter type and the CType target in both of its
    ''' methods, or Delegate.Combine throws ArgumentException when the types differ.
    ''' </summary>
    Private _operation65Callback As OperationCompletedHandler45

    ''' <summary>
    ''' Takes e out of the operation 01 chain; Delegate.Remove returns the chain unchanged when e is
    ''' Nothing or not in it, so removing a handler that was never added does nothing.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation01Completed(ByVal e As OperationCompletedHandler53)
        ' If e was the only handler, Remove returns Nothing and the field is empty again; with a
        ' chain [h1, h2], removing h2 leaves just h1.
        _operation01Callback = CType(System.Delegate.Remove(_operation01Callback, e), OperationCompletedHandler53)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 02 chain; Combine(Nothing, e) returns e itself, so the first
    ''' registration needs no special case.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation02Completed(ByVal e As OperationCompletedHandler52)
        ' Delegate.Combine returns a plain Delegate, so CType casts it back to
        ' OperationCompletedHandler52; both inputs have that exact type, so the result has it too.
        _operation02Callback = CType(System.Delegate.Combine(_operation02Callback, e), OperationCompletedHandler52)
    End Sub

    ''' <summary>
    ''' Synchronized takes the lock on this client instance, the same lock AddOperation02Completed
    ''' takes, so a remove and an add cannot interleave and lose either change.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation02Completed(ByVal e As OperationCompletedHandler52)
        ' Remove deletes only the last matching entry: with a chain [h1, h2, h1], removing h1
        ' yields [h1, h2], so a handler added twice needs two removes.
        _operation02Callback = CType(System.Delegate.Remove(_operation02Callback, e), OperationCompletedHandler52)
    End Sub

    ''' <summary>
    ''' Adding the same handler twice is allowed: Combine(h1, h1) yields a two-entry chain, and h1
    ''' then runs twice each time the operation 03 chain is invoked.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation03Completed(ByVal e As OperationCompletedHandler51)
        ' Delegates are immutable, so Combine builds a new chain and this one reference write
        ' publishes it; code that copies the field to a local before invoking sees a consistent
        ' list even while another thread adds.
        _operation03Callback = CType(System.Delegate.Combine(_operation03Callback, e), OperationCompletedHandler51)
    End Sub

    ''' <summary>
    ''' Remove matches on delegate type, target object and method, so a new delegate made from the
    ''' same method on the same instance still removes the earlier registration.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation03Completed(ByVal e As OperationCompletedHandler51)
        ' Passing Nothing as e makes Remove return the current chain unchanged, so the field keeps
        ' every registered OperationCompletedHandler51.
        _operation03Callback = CType(System.Delegate.Remove(_operation03Callback, e), OperationCompletedHandler51)
    End Sub

    ''' <summary>
    ''' Combine with a multicast e appends all of e's entries in their order: Combine([a], [b, c])
    ''' gives [a, b, c] for operation 04.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation04Completed(ByVal e As OperationCompletedHandler77)
        ' Combine(chain, Nothing) returns the chain unchanged, so registering Nothing leaves the
        ' operation 04 handlers as they were.
        _operation04Callback = CType(System.Delegate.Combine(_operation04Callback, e), OperationCompletedHandler77)
    End Sub

    ''' <summary>
    ''' Removing a multicast e removes its entries only as one contiguous run: Remove([a, b, c], [b,
    ''' c]) gives [a], but Remove([a, b, c], [a, c]) changes nothing.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation04Completed(ByVal e As OperationCompletedHandler77)
        ' An invocation that is already running keeps walking the chain it started with; this
        ' assignment only affects invocations that read the field afterwards.
        _operation04Callback = CType(System.Delegate.Remove(_operation04Callback, e), OperationCompletedHandler77)
    End Sub

    ''' <summary>
    ''' Appends e to the end of the operation 05 chain, so with [h1] already present, adding h2
    ''' makes h1 run before h2.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation05Completed(ByVal e As OperationCompletedHandler78)
        ' The lock is held only for this single Combine and assignment; no handler is called here,
        ' so a slow handler cannot keep this method waiting.
        _operation05Callback = CType(System.Delegate.Combine(_operation05Callback, e), OperationCompletedHandler78)
    End Sub

    ''' <summary>
    ''' A VB lambda written out again is a different method, so passing a fresh lambda here matches
    ''' nothing; keep the delegate used in the Add call and pass that same one to remove it.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation05Completed(ByVal e As OperationCompletedHandler78)
        ' After removing the last OperationCompletedHandler78 the field is Nothing, so code that
        ' invokes it directly without first testing for Nothing would throw
        ' NullReferenceException.
        _operation05Callback = CType(System.Delegate.Remove(_operation05Callback, e), OperationCompletedHandler78)
    End Sub

    ''' <summary>
    ''' Registers e for operation 06; the parameter type OperationCompletedHandler108 must stay
    ''' identical to the field and the CType target below.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation06Completed(ByVal e As OperationCompletedHandler108)
        ' Starting from Nothing, two calls with h1 then h2 leave the field as [h1, h2]; the first
        ' call simply stores h1.
        _operation06Callback = CType(System.Delegate.Combine(_operation06Callback, e), OperationCompletedHandler108)
    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger treat this body as non-user code, so stepping into a
    ''' removal does not stop inside it.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation06Completed(ByVal e As OperationCompletedHandler108)
        ' If e is not in the operation 06 chain, Remove returns the same chain and the field is
        ' reassigned to the value it already held.
        _operation06Callback = CType(System.Delegate.Remove(_operation06Callback, e), OperationCompletedHandler108)
    End Sub

    ''' <summary>
    ''' Any outside code that does SyncLock on this client object contends with this method, because
    ''' Synchronized locks on the same instance.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation07Completed(ByVal e As OperationCompletedHandler181)
        ' Combining [h1, h2] with h3 gives [h1, h2, h3]; the order of Add calls is the order in
        ' which operation 07 handlers run.
        _operation07Callback = CType(System.Delegate.Combine(_operation07Callback, e), OperationCompletedHandler181)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 07 chain; removing h2 from [h1, h2, h3] leaves [h1, h3] with
    ''' the remaining order kept.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation07Completed(ByVal e As OperationCompletedHandler181)
        ' CType converts the Delegate result of Remove back to OperationCompletedHandler181,
        ' including the Nothing result when the chain becomes empty.
        _operation07Callback = CType(System.Delegate.Remove(_operation07Callback, e), OperationCompletedHandler181)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 08 chain of OperationCompletedHandler23 handlers; a handler
    ''' already present is added again rather than skipped.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation08Completed(ByVal e As OperationCompletedHandler23)
        ' With [h1] stored, adding h1 again gives [h1, h1]; a single later
        ' RemoveOperation08Completed(h1) then leaves [h1].
        _operation08Callback = CType(System.Delegate.Combine(_operation08Callback, e), OperationCompletedHandler23)
    End Sub

    ''' <summary>
    ''' Pairs with AddOperation08Completed; both lock the same instance, so a remove issued right
    ''' after an add on another thread sees the added handler.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation08Completed(ByVal e As OperationCompletedHandler23)
        ' When e equals the whole chain, for example [h1] removed from [h1], the result is Nothing
        ' and the field returns to its initial empty state.
        _operation08Callback = CType(System.Delegate.Remove(_operation08Callback, e), OperationCompletedHandler23)
    End Sub

    ''' <summary>
    ''' Registers e for operation 09; the chain is rebuilt rather than edited, so earlier copies of
    ''' the field taken by other code keep their old contents.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation09Completed(ByVal e As OperationCompletedHandler59)
        ' Combine(Nothing, Nothing) returns Nothing, so adding Nothing to an empty operation 09
        ' chain leaves the field empty.
        _operation09Callback = CType(System.Delegate.Combine(_operation09Callback, e), OperationCompletedHandler59)
    End Sub

    ''' <summary>
    ''' Removes one registration of e from the operation 09 chain; equality uses target and method,
    ''' so two distinct instances of the same class are different handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation09Completed(ByVal e As OperationCompletedHandler59)
        ' Removing handler b of object X from [a of X, b of X, b of Y] leaves [a of X, b of Y],
        ' because the target objects differ.
        _operation09Callback = CType(System.Delegate.Remove(_operation09Callback, e), OperationCompletedHandler59)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 10 chain; the result is typed OperationCompletedHandler29, the
    ''' type both this method and its Remove partner use.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation10Completed(ByVal e As OperationCompletedHandler29)
        ' Each Combine allocates a new delegate holding the whole list, so N registrations on one
        ' operation copy entries about N²/2 times in total, which only matters for very long
        ' chains.
        _operation10Callback = CType(System.Delegate.Combine(_operation10Callback, e), OperationCompletedHandler29)
    End Sub

    ''' <summary>
    ''' A handler still running on another thread is unaffected by this removal; removing only stops
    ''' future invocations of the operation 10 chain from reaching it.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation10Completed(ByVal e As OperationCompletedHandler29)
        ' With [h1, h2] stored, removing h3 returns [h1, h2] unchanged; no error is raised for a
        ' handler that is absent.
        _operation10Callback = CType(System.Delegate.Remove(_operation10Callback, e), OperationCompletedHandler29)
    End Sub

    ''' <summary>
    ''' Registers e for operation 11 under the instance lock, so two threads adding h1 and h2 at the
    ''' same moment end with both in the chain, in whichever order they got the lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation11Completed(ByVal e As OperationCompletedHandler39)
        ' Without the lock, two threads could both read the same old chain and each write back
        ' their own Combine result, so one handler would be lost; Synchronized prevents that here.
        _operation11Callback = CType(System.Delegate.Combine(_operation11Callback, e), OperationCompletedHandler39)
    End Sub

    ''' <summary>
    ''' Removal for operation 11 is serialized with its Add method by the same per-instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation11Completed(ByVal e As OperationCompletedHandler39)
        ' Removing from an empty chain, Remove(Nothing, e), returns Nothing, so the field stays
        ' empty.
        _operation11Callback = CType(System.Delegate.Remove(_operation11Callback, e), OperationCompletedHandler39)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 12 chain of OperationCompletedHandler40 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation12Completed(ByVal e As OperationCompletedHandler40)
        ' If [h1] is stored and e is itself [h2, h3], the field becomes [h1, h2, h3], and all
        ' three run in that order.
        _operation12Callback = CType(System.Delegate.Combine(_operation12Callback, e), OperationCompletedHandler40)
    End Sub

    ''' <summary>
    ''' Removes one occurrence of e from the operation 12 chain; a handler that was added three
    ''' times still runs twice afterwards.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation12Completed(ByVal e As OperationCompletedHandler40)
        ' Removing [h2, h3] from [h1, h2, h3] as one multicast value leaves [h1], since the run
        ' appears contiguously at the end.
        _operation12Callback = CType(System.Delegate.Remove(_operation12Callback, e), OperationCompletedHandler40)
    End Sub

    ''' <summary>
    ''' Registers e for operation 13; OperationCompletedHandler41 follows
    ''' OperationCompletedHandler40 here only by coincidence of the pairing.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation13Completed(ByVal e As OperationCompletedHandler41)
        ' The assignment replaces the field's reference in one step, so a reader never sees a
        ' partly built chain.
        _operation13Callback = CType(System.Delegate.Combine(_operation13Callback, e), OperationCompletedHandler41)
    End Sub

    ''' <summary>
    ''' Takes e out of the operation 13 chain under the same lock as AddOperation13Completed.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation13Completed(ByVal e As OperationCompletedHandler41)
        ' When the result is Nothing the OperationCompletedHandler41 chain is empty, and any
        ' invoking code has to test for Nothing first.
        _operation13Callback = CType(System.Delegate.Remove(_operation13Callback, e), OperationCompletedHandler41)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 14 chain; handlers run in the order added, so a handler that must
    ''' see the notification first has to be registered first.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation14Completed(ByVal e As OperationCompletedHandler75)
        ' Combine keeps existing entries in place: [h1, h2] plus h3 gives [h1, h2, h3], never [h3,
        ' h1, h2].
        _operation14Callback = CType(System.Delegate.Combine(_operation14Callback, e), OperationCompletedHandler75)
    End Sub

    ''' <summary>
    ''' Removing a handler that other code added for operation 14 also stops it, since Remove
    ''' compares by target and method and not by who added it.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation14Completed(ByVal e As OperationCompletedHandler75)
        ' The cast is needed because Remove returns Delegate; with Option Strict Off an implicit
        ' conversion would compile, but CType keeps the conversion explicit.
        _operation14Callback = CType(System.Delegate.Remove(_operation14Callback, e), OperationCompletedHandler75)
    End Sub

    ''' <summary>
    ''' Registers e for operation 15; since the lock is on the instance, holding a SyncLock on the
    ''' client while calling this from the same thread does not deadlock, because Monitor locks are
    ''' re-entrant.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation15Completed(ByVal e As OperationCompletedHandler64)
        ' Starting empty, adding h1, h2 and h1 gives [h1, h2, h1], and each invocation calls h1
        ' twice.
        _operation15Callback = CType(System.Delegate.Combine(_operation15Callback, e), OperationCompletedHandler64)
    End Sub

    ''' <summary>
    ''' Continuing [h1, h2, h1], one removal of h1 drops the trailing entry and leaves [h1, h2].
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation15Completed(ByVal e As OperationCompletedHandler64)
        ' A second removal of h1 from [h1, h2] leaves [h2]; a third leaves [h2] unchanged, because
        ' h1 is no longer present.
        _operation15Callback = CType(System.Delegate.Remove(_operation15Callback, e), OperationCompletedHandler64)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 16 chain of OperationCompletedHandler42 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation16Completed(ByVal e As OperationCompletedHandler42)
        ' Combine returns a new object each time, so comparing the field by reference before and
        ' after an add shows a change even when e was Nothing only if the chain was rebuilt; for
        ' Nothing it returns the same chain.
        _operation16Callback = CType(System.Delegate.Combine(_operation16Callback, e), OperationCompletedHandler42)
    End Sub

    ''' <summary>
    ''' Removing a handler for operation 16 does not release its target object until no other chain
    ''' or reference holds it.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation16Completed(ByVal e As OperationCompletedHandler42)
        ' After this write, the handler's target is no longer reachable through this field, so the
        ' client stops keeping it alive through operation 16.
        _operation16Callback = CType(System.Delegate.Remove(_operation16Callback, e), OperationCompletedHandler42)
    End Sub

    ''' <summary>
    ''' Registers e for operation 17; the type OperationCompletedHandler95 is the one callers must
    ''' construct.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation17Completed(ByVal e As OperationCompletedHandler95)
        ' The field holds the combined delegate, not a list object, so the only way to change the
        ' set is another Combine or Remove followed by an assignment.
        _operation17Callback = CType(System.Delegate.Combine(_operation17Callback, e), OperationCompletedHandler95)
    End Sub

    ''' <summary>
    ''' Removes the last matching OperationCompletedHandler95 registration from the operation 17
    ''' chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation17Completed(ByVal e As OperationCompletedHandler95)
        ' With [h1, h2] stored, removing [h1, h2] as one value returns Nothing and empties the
        ' chain.
        _operation17Callback = CType(System.Delegate.Remove(_operation17Callback, e), OperationCompletedHandler95)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 18 chain; parameter type, field type and CType target are all
    ''' OperationCompletedHandler99.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation18Completed(ByVal e As OperationCompletedHandler99)
        ' Adding two handlers from different threads under the instance lock yields a two-entry
        ' chain whichever call wins the lock first.
        _operation18Callback = CType(System.Delegate.Combine(_operation18Callback, e), OperationCompletedHandler99)
    End Sub

    ''' <summary>
    ''' Removal for operation 18; the lock makes the read of the old chain and the write of the new
    ''' one a single step relative to other accessors.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation18Completed(ByVal e As OperationCompletedHandler99)
        ' Removing h1 from [h1] leaves Nothing; adding h1 again afterwards starts a new one-entry
        ' chain.
        _operation18Callback = CType(System.Delegate.Remove(_operation18Callback, e), OperationCompletedHandler99)
    End Sub

    ''' <summary>
    ''' Registers e for operation 19 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation19Completed(ByVal e As OperationCompletedHandler100)
        ' Combine on [h1] with [h1] gives [h1, h1]; duplicates are kept even when supplied as a
        ' multicast value.
        _operation19Callback = CType(System.Delegate.Combine(_operation19Callback, e), OperationCompletedHandler100)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 19 chain; a handler that throws during invocation is still in
    ''' the chain until removed here.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation19Completed(ByVal e As OperationCompletedHandler100)
        ' The field keeps the type OperationCompletedHandler100 after the cast, even when the
        ' chain holds a single entry.
        _operation19Callback = CType(System.Delegate.Remove(_operation19Callback, e), OperationCompletedHandler100)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 20 chain of OperationCompletedHandler96 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation20Completed(ByVal e As OperationCompletedHandler96)
        ' Combine(Nothing, [h1, h2]) returns the multicast [h1, h2] itself, so a prebuilt chain
        ' can be registered in one call.
        _operation20Callback = CType(System.Delegate.Combine(_operation20Callback, e), OperationCompletedHandler96)
    End Sub

    ''' <summary>
    ''' Removal for operation 20 uses the same target-and-method matching as every other Remove
    ''' method in this class.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation20Completed(ByVal e As OperationCompletedHandler96)
        ' Removing h1 from [h2, h1, h3] yields [h2, h3]; the relative order of the survivors is
        ' kept.
        _operation20Callback = CType(System.Delegate.Remove(_operation20Callback, e), OperationCompletedHandler96)
    End Sub

    ''' <summary>
    ''' Registers e for operation 21; the new handler runs after all handlers added before it.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation21Completed(ByVal e As OperationCompletedHandler101)
        ' The lock is the client object's monitor, so these calls also wait while another thread
        ' holds SyncLock on the same client for unrelated work.
        _operation21Callback = CType(System.Delegate.Combine(_operation21Callback, e), OperationCompletedHandler101)
    End Sub

    ''' <summary>
    ''' Takes e out of the operation 21 chain; a handler never added leaves the field as it was.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation21Completed(ByVal e As OperationCompletedHandler101)
        ' Remove returns Nothing only when every entry is removed; with [h1, h2], removing h1
        ' leaves h2 alone as a single delegate.
        _operation21Callback = CType(System.Delegate.Remove(_operation21Callback, e), OperationCompletedHandler101)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 22 chain; OperationCompletedHandler102 is the only type this
    ''' field accepts.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation22Completed(ByVal e As OperationCompletedHandler102)
        ' With [h1, h2] stored, adding [h3, h1] gives [h1, h2, h3, h1], and h1 then runs first and
        ' last.
        _operation22Callback = CType(System.Delegate.Combine(_operation22Callback, e), OperationCompletedHandler102)
    End Sub

    ''' <summary>
    ''' Removal for operation 22; given [h1, h2, h3, h1], removing h1 drops the last entry and
    ''' leaves [h1, h2, h3].
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation22Completed(ByVal e As OperationCompletedHandler102)
        ' Removing [h2, h3] from [h1, h2, h3, h1] finds the contiguous run and leaves [h1, h1].
        _operation22Callback = CType(System.Delegate.Remove(_operation22Callback, e), OperationCompletedHandler102)
    End Sub

    ''' <summary>
    ''' Registers e for operation 23 with type OperationCompletedHandler97.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation23Completed(ByVal e As OperationCompletedHandler97)
        ' Because Combine never alters the old delegate, an invocation already reading the
        ' operation 23 chain does not see e until its next read.
        _operation23Callback = CType(System.Delegate.Combine(_operation23Callback, e), OperationCompletedHandler97)
    End Sub

    ''' <summary>
    ''' Removal for operation 23 is locked on the instance, so it cannot overlap with
    ''' AddOperation23Completed on the same client.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation23Completed(ByVal e As OperationCompletedHandler97)
        ' Removing e while an invocation of the old chain is in progress does not stop that
        ' invocation from calling e.
        _operation23Callback = CType(System.Delegate.Remove(_operation23Callback, e), OperationCompletedHandler97)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 24 chain of OperationCompletedHandler118 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation24Completed(ByVal e As OperationCompletedHandler118)
        ' First add stores e itself; second add of f stores [e, f]; the field only turns multicast
        ' once two entries exist.
        _operation24Callback = CType(System.Delegate.Combine(_operation24Callback, e), OperationCompletedHandler118)
    End Sub

    ''' <summary>
    ''' Removes one registration of e from the operation 24 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation24Completed(ByVal e As OperationCompletedHandler118)
        ' Removing f from [e, f] leaves e as a single delegate again, not a one-entry wrapper.
        _operation24Callback = CType(System.Delegate.Remove(_operation24Callback, e), OperationCompletedHandler118)
    End Sub

    ''' <summary>
    ''' Registers e for operation 25 under the instance lock; the parameter type is
    ''' OperationCompletedHandler119.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation25Completed(ByVal e As OperationCompletedHandler119)
        ' Combine keeps all earlier registrations; there is no limit on chain length and no check
        ' for duplicates.
        _operation25Callback = CType(System.Delegate.Combine(_operation25Callback, e), OperationCompletedHandler119)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 25 chain; a handler made from the same shared (static) method
    ''' matches on method alone, since its target is Nothing.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation25Completed(ByVal e As OperationCompletedHandler119)
        ' Removing a shared-method handler from [s, s] leaves [s], because only the last match is
        ' removed.
        _operation25Callback = CType(System.Delegate.Remove(_operation25Callback, e), OperationCompletedHandler119)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 26 chain of OperationCompletedHandler107 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation26Completed(ByVal e As OperationCompletedHandler107)
        ' If e is Nothing, Combine returns the current chain and the assignment rewrites the same
        ' value.
        _operation26Callback = CType(System.Delegate.Combine(_operation26Callback, e), OperationCompletedHandler107)
    End Sub

    ''' <summary>
    ''' Removal for operation 26; detach a handler here before its target object is disposed, or the
    ''' chain keeps calling into it.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation26Completed(ByVal e As OperationCompletedHandler107)
        ' The cast back to OperationCompletedHandler107 keeps the field strongly typed for
        ' whatever code invokes it.
        _operation26Callback = CType(System.Delegate.Remove(_operation26Callback, e), OperationCompletedHandler107)
    End Sub

    ''' <summary>
    ''' Registers e for operation 27 with type OperationCompletedHandler162.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation27Completed(ByVal e As OperationCompletedHandler162)
        ' With three handlers added in the order h3, h1, h2, the chain is [h3, h1, h2] and runs in
        ' that order.
        _operation27Callback = CType(System.Delegate.Combine(_operation27Callback, e), OperationCompletedHandler162)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 27 chain under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation27Completed(ByVal e As OperationCompletedHandler162)
        ' Removing h1 from [h3, h1, h2] leaves [h3, h2].
        _operation27Callback = CType(System.Delegate.Remove(_operation27Callback, e), OperationCompletedHandler162)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 28 chain of OperationCompletedHandler149 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation28Completed(ByVal e As OperationCompletedHandler149)
        ' The read of _operation28Callback and the write back happen under one lock, so no other
        ' accessor can change the field between them.
        _operation28Callback = CType(System.Delegate.Combine(_operation28Callback, e), OperationCompletedHandler149)
    End Sub

    ''' <summary>
    ''' Removal for operation 28 pairs with the Add method above; both must keep the type
    ''' OperationCompletedHandler149.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation28Completed(ByVal e As OperationCompletedHandler149)
        ' A removal that finds no match still assigns, writing back the same chain reference.
        _operation28Callback = CType(System.Delegate.Remove(_operation28Callback, e), OperationCompletedHandler149)
    End Sub

    ''' <summary>
    ''' Registers e for operation 29; OperationCompletedHandler167 is the accepted type.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation29Completed(ByVal e As OperationCompletedHandler167)
        ' Adding h1 to [h2, h3] yields [h2, h3, h1]; new handlers never jump ahead of older ones.
        _operation29Callback = CType(System.Delegate.Combine(_operation29Callback, e), OperationCompletedHandler167)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 29 chain; equal delegates from different registrations are
    ''' interchangeable for removal.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation29Completed(ByVal e As OperationCompletedHandler167)
        ' Removing h1 from [h2, h3, h1] returns [h2, h3].
        _operation29Callback = CType(System.Delegate.Remove(_operation29Callback, e), OperationCompletedHandler167)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 30 chain of OperationCompletedHandler151 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation30Completed(ByVal e As OperationCompletedHandler151)
        ' One Combine per call: registering four handlers means four separate locked calls, each
        ' producing a new chain.
        _operation30Callback = CType(System.Delegate.Combine(_operation30Callback, e), OperationCompletedHandler151)
    End Sub

    ''' <summary>
    ''' Removal for operation 30 runs under the same lock as its Add method.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation30Completed(ByVal e As OperationCompletedHandler151)
        ' Removing h1 twice from [h1, h1, h2] gives [h1, h2] after the first call and [h2] after
        ' the second.
        _operation30Callback = CType(System.Delegate.Remove(_operation30Callback, e), OperationCompletedHandler151)
    End Sub

    ''' <summary>
    ''' Registers e for operation 31 with type OperationCompletedHandler150.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation31Completed(ByVal e As OperationCompletedHandler150)
        ' Combine of [h1] and [h2] yields [h1, h2]; the same handler can be attached to several
        ' operations, each in its own field.
        _operation31Callback = CType(System.Delegate.Combine(_operation31Callback, e), OperationCompletedHandler150)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 31 chain only; the same handler registered for another
    ''' operation stays attached there.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation31Completed(ByVal e As OperationCompletedHandler150)
        ' Remove returns Nothing only when the operation 31 chain ends up with no entries.
        _operation31Callback = CType(System.Delegate.Remove(_operation31Callback, e), OperationCompletedHandler150)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 32 chain of OperationCompletedHandler17 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation32Completed(ByVal e As OperationCompletedHandler17)
        ' Adding during another thread's invocation of the operation 32 chain does not add e to
        ' that running invocation.
        _operation32Callback = CType(System.Delegate.Combine(_operation32Callback, e), OperationCompletedHandler17)
    End Sub

    ''' <summary>
    ''' Removal for operation 32 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation32Completed(ByVal e As OperationCompletedHandler17)
        ' Removing a handler that appears once leaves a chain shorter by exactly one entry: [h1,
        ' h2, h3] becomes two entries.
        _operation32Callback = CType(System.Delegate.Remove(_operation32Callback, e), OperationCompletedHandler17)
    End Sub

    ''' <summary>
    ''' Registers e for operation 33 with type OperationCompletedHandler127.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation33Completed(ByVal e As OperationCompletedHandler127)
        ' Combine accepts e only because it has the same delegate type as the field; a different
        ' type would make it throw ArgumentException.
        _operation33Callback = CType(System.Delegate.Combine(_operation33Callback, e), OperationCompletedHandler127)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 33 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation33Completed(ByVal e As OperationCompletedHandler127)
        ' Removing e from Nothing returns Nothing, so calling this before any add leaves the field
        ' empty.
        _operation33Callback = CType(System.Delegate.Remove(_operation33Callback, e), OperationCompletedHandler127)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 34 chain of OperationCompletedHandler125 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation34Completed(ByVal e As OperationCompletedHandler125)
        ' With [h1] stored and e = h2, the chain becomes [h1, h2]; CType keeps it typed as
        ' OperationCompletedHandler125.
        _operation34Callback = CType(System.Delegate.Combine(_operation34Callback, e), OperationCompletedHandler125)
    End Sub

    ''' <summary>
    ''' Removal for operation 34; removing the first of two distinct handlers leaves the second as a
    ''' single delegate.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation34Completed(ByVal e As OperationCompletedHandler125)
        ' Removing h1 from [h1, h2] returns h2 alone.
        _operation34Callback = CType(System.Delegate.Remove(_operation34Callback, e), OperationCompletedHandler125)
    End Sub

    ''' <summary>
    ''' Registers e for operation 35 with type OperationCompletedHandler126.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation35Completed(ByVal e As OperationCompletedHandler126)
        ' The chain of OperationCompletedHandler126 grows by the number of entries in e: adding a
        ' three-entry multicast to [h1] gives four entries.
        _operation35Callback = CType(System.Delegate.Combine(_operation35Callback, e), OperationCompletedHandler126)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 35 chain under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation35Completed(ByVal e As OperationCompletedHandler126)
        ' Removing a three-entry multicast from a four-entry chain that ends with that run leaves
        ' the single leading entry.
        _operation35Callback = CType(System.Delegate.Remove(_operation35Callback, e), OperationCompletedHandler126)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 36 chain of OperationCompletedHandler128 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation36Completed(ByVal e As OperationCompletedHandler128)
        ' The first handler added to operation 36 runs first on every later invocation until it is
        ' removed.
        _operation36Callback = CType(System.Delegate.Combine(_operation36Callback, e), OperationCompletedHandler128)
    End Sub

    ''' <summary>
    ''' Removal for operation 36; removing the first handler lets the next one run first.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation36Completed(ByVal e As OperationCompletedHandler128)
        ' Removing h1 from [h1, h2, h3] yields [h2, h3], so h2 now runs first.
        _operation36Callback = CType(System.Delegate.Remove(_operation36Callback, e), OperationCompletedHandler128)
    End Sub

    ''' <summary>
    ''' Registers e for operation 37 with type OperationCompletedHandler32.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation37Completed(ByVal e As OperationCompletedHandler32)
        ' Repeated Add calls with the same handler from a loop build a chain with one copy per
        ' iteration.
        _operation37Callback = CType(System.Delegate.Combine(_operation37Callback, e), OperationCompletedHandler32)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 37 chain; undoing a loop of N adds takes N removes.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation37Completed(ByVal e As OperationCompletedHandler32)
        ' Each call removes one copy: with five copies of h1, five calls bring the field back to
        ' Nothing.
        _operation37Callback = CType(System.Delegate.Remove(_operation37Callback, e), OperationCompletedHandler32)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 38 chain of OperationCompletedHandler117 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation38Completed(ByVal e As OperationCompletedHandler117)
        ' The lock is released as soon as the new chain is stored.
        _operation38Callback = CType(System.Delegate.Combine(_operation38Callback, e), OperationCompletedHandler117)
    End Sub

    ''' <summary>
    ''' Removal for operation 38 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation38Completed(ByVal e As OperationCompletedHandler117)
        ' With [h1, h2] and e = [h2, h1], Remove finds no contiguous run in that order and returns
        ' the chain unchanged.
        _operation38Callback = CType(System.Delegate.Remove(_operation38Callback, e), OperationCompletedHandler117)
    End Sub

    ''' <summary>
    ''' Registers e for operation 39 with type OperationCompletedHandler163.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation39Completed(ByVal e As OperationCompletedHandler163)
        ' Combine(Nothing, h1) returns h1, the same delegate object passed in.
        _operation39Callback = CType(System.Delegate.Combine(_operation39Callback, e), OperationCompletedHandler163)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 39 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation39Completed(ByVal e As OperationCompletedHandler163)
        ' Removing h1 when the field holds exactly h1 returns Nothing.
        _operation39Callback = CType(System.Delegate.Remove(_operation39Callback, e), OperationCompletedHandler163)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 40 chain of OperationCompletedHandler98 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation40Completed(ByVal e As OperationCompletedHandler98)
        ' A handler added for operation 40 stays until a matching RemoveOperation40Completed call;
        ' nothing in this class clears the chain otherwise.
        _operation40Callback = CType(System.Delegate.Combine(_operation40Callback, e), OperationCompletedHandler98)
    End Sub

    ''' <summary>
    ''' Removal for operation 40 under the same lock as the Add method.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation40Completed(ByVal e As OperationCompletedHandler98)
        ' Two removes with h1 against [h1] leave Nothing after the first and Nothing after the
        ' second.
        _operation40Callback = CType(System.Delegate.Remove(_operation40Callback, e), OperationCompletedHandler98)
    End Sub

    ''' <summary>
    ''' Registers e for operation 41 with type OperationCompletedHandler120.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation41Completed(ByVal e As OperationCompletedHandler120)
        ' Combine appends: [h1, h2] plus h1 yields [h1, h2, h1], keeping the earlier h1 in front.
        _operation41Callback = CType(System.Delegate.Combine(_operation41Callback, e), OperationCompletedHandler120)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 41 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation41Completed(ByVal e As OperationCompletedHandler120)
        ' Removing h1 from [h1, h2, h1] removes the trailing h1 and leaves [h1, h2].
        _operation41Callback = CType(System.Delegate.Remove(_operation41Callback, e), OperationCompletedHandler120)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 42 chain of OperationCompletedHandler65 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation42Completed(ByVal e As OperationCompletedHandler65)
        ' Adding from two threads at once cannot lose an entry, because both calls serialize on
        ' the client instance.
        _operation42Callback = CType(System.Delegate.Combine(_operation42Callback, e), OperationCompletedHandler65)
    End Sub

    ''' <summary>
    ''' Removal for operation 42 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation42Completed(ByVal e As OperationCompletedHandler65)
        ' After removal the OperationCompletedHandler65 chain may be Nothing, which means no
        ' handlers.
        _operation42Callback = CType(System.Delegate.Remove(_operation42Callback, e), OperationCompletedHandler65)
    End Sub

    ''' <summary>
    ''' Registers e for operation 43 with type OperationCompletedHandler170.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation43Completed(ByVal e As OperationCompletedHandler170)
        ' With [h1] stored and e = [h2, h3], the chain becomes [h1, h2, h3].
        _operation43Callback = CType(System.Delegate.Combine(_operation43Callback, e), OperationCompletedHandler170)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 43 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation43Completed(ByVal e As OperationCompletedHandler170)
        ' Removing [h1, h2] from [h1, h2, h3] leaves [h3], because the run appears at the start.
        _operation43Callback = CType(System.Delegate.Remove(_operation43Callback, e), OperationCompletedHandler170)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 44 chain of OperationCompletedHandler169 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation44Completed(ByVal e As OperationCompletedHandler169)
        ' Operation 44 has its own field, separate from operation 43, even though their handler
        ' type numbers are adjacent.
        _operation44Callback = CType(System.Delegate.Combine(_operation44Callback, e), OperationCompletedHandler169)
    End Sub

    ''' <summary>
    ''' Removal for operation 44 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation44Completed(ByVal e As OperationCompletedHandler169)
        ' A no-match removal leaves operation 44 handlers in place and raises no error.
        _operation44Callback = CType(System.Delegate.Remove(_operation44Callback, e), OperationCompletedHandler169)
    End Sub

    ''' <summary>
    ''' Registers e for operation 45 with type OperationCompletedHandler83.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation45Completed(ByVal e As OperationCompletedHandler83)
        ' The new chain replaces the old one in a single assignment, so readers see either the old
        ' or the new chain, never a mix.
        _operation45Callback = CType(System.Delegate.Combine(_operation45Callback, e), OperationCompletedHandler83)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 45 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation45Completed(ByVal e As OperationCompletedHandler83)
        ' If e occurs twice non-adjacently, as in [e, h1, e], one call leaves [e, h1].
        _operation45Callback = CType(System.Delegate.Remove(_operation45Callback, e), OperationCompletedHandler83)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 46 chain of OperationCompletedHandler66 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation46Completed(ByVal e As OperationCompletedHandler66)
        ' Adding Nothing leaves the operation 46 chain as it was.
        _operation46Callback = CType(System.Delegate.Combine(_operation46Callback, e), OperationCompletedHandler66)
    End Sub

    ''' <summary>
    ''' Removal for operation 46 under the same lock as its Add method.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation46Completed(ByVal e As OperationCompletedHandler66)
        ' Removing the only entry leaves Nothing, and a later add starts the chain again.
        _operation46Callback = CType(System.Delegate.Remove(_operation46Callback, e), OperationCompletedHandler66)
    End Sub

    ''' <summary>
    ''' Registers e for operation 47 with type OperationCompletedHandler6.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation47Completed(ByVal e As OperationCompletedHandler6)
        ' With h1 and h2 added in that order, h1 runs first whenever the operation 47 chain is
        ' invoked.
        _operation47Callback = CType(System.Delegate.Combine(_operation47Callback, e), OperationCompletedHandler6)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 47 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation47Completed(ByVal e As OperationCompletedHandler6)
        ' Removing h1 from [h1, h2] returns h2 alone, typed as OperationCompletedHandler6 by the
        ' cast.
        _operation47Callback = CType(System.Delegate.Remove(_operation47Callback, e), OperationCompletedHandler6)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 48 chain of OperationCompletedHandler34 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation48Completed(ByVal e As OperationCompletedHandler34)
        ' Combine does not inspect the handlers; whether they are short or block is irrelevant to
        ' registration.
        _operation48Callback = CType(System.Delegate.Combine(_operation48Callback, e), OperationCompletedHandler34)
    End Sub

    ''' <summary>
    ''' Removal for operation 48 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation48Completed(ByVal e As OperationCompletedHandler34)
        ' A matching entry is found by target and method, so a handler rebuilt from the same
        ' object and method removes the original.
        _operation48Callback = CType(System.Delegate.Remove(_operation48Callback, e), OperationCompletedHandler34)
    End Sub

    ''' <summary>
    ''' Registers e for operation 49 with type OperationCompletedHandler68.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation49Completed(ByVal e As OperationCompletedHandler68)
        ' Three adds of h1, h2, h3 give the chain [h1, h2, h3].
        _operation49Callback = CType(System.Delegate.Combine(_operation49Callback, e), OperationCompletedHandler68)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 49 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation49Completed(ByVal e As OperationCompletedHandler68)
        ' Removing h2 from [h1, h2, h3] gives [h1, h3].
        _operation49Callback = CType(System.Delegate.Remove(_operation49Callback, e), OperationCompletedHandler68)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 50 chain of OperationCompletedHandler46 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation50Completed(ByVal e As OperationCompletedHandler46)
        ' The lock also orders this add relative to RemoveOperation50Completed, so the final chain
        ' reflects calls in lock order.
        _operation50Callback = CType(System.Delegate.Combine(_operation50Callback, e), OperationCompletedHandler46)
    End Sub

    ''' <summary>
    ''' Removal for operation 50 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation50Completed(ByVal e As OperationCompletedHandler46)
        ' If remove wins the lock before a concurrent add of the same handler, it finds nothing
        ' and the later add leaves the handler registered.
        _operation50Callback = CType(System.Delegate.Remove(_operation50Callback, e), OperationCompletedHandler46)
    End Sub

    ''' <summary>
    ''' Registers e for operation 51 with type OperationCompletedHandler67.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation51Completed(ByVal e As OperationCompletedHandler67)
        ' Each registration extends the chain by one entry for a single delegate.
        _operation51Callback = CType(System.Delegate.Combine(_operation51Callback, e), OperationCompletedHandler67)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 51 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation51Completed(ByVal e As OperationCompletedHandler67)
        ' Removing from [h1] a handler that differs from h1 in target leaves [h1] unchanged.
        _operation51Callback = CType(System.Delegate.Remove(_operation51Callback, e), OperationCompletedHandler67)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 52 chain of OperationCompletedHandler87 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation52Completed(ByVal e As OperationCompletedHandler87)
        ' Combine with a one-entry e and an empty field stores e directly.
        _operation52Callback = CType(System.Delegate.Combine(_operation52Callback, e), OperationCompletedHandler87)
    End Sub

    ''' <summary>
    ''' Removal for operation 52 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation52Completed(ByVal e As OperationCompletedHandler87)
        ' The OperationCompletedHandler87 chain shrinks by one entry per matching call.
        _operation52Callback = CType(System.Delegate.Remove(_operation52Callback, e), OperationCompletedHandler87)
    End Sub

    ''' <summary>
    ''' Registers e for operation 53 with type OperationCompletedHandler88.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation53Completed(ByVal e As OperationCompletedHandler88)
        ' Adding [h1, h2] to [h3] yields [h3, h1, h2].
        _operation53Callback = CType(System.Delegate.Combine(_operation53Callback, e), OperationCompletedHandler88)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 53 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation53Completed(ByVal e As OperationCompletedHandler88)
        ' Removing [h1, h2] from [h3, h1, h2] leaves [h3].
        _operation53Callback = CType(System.Delegate.Remove(_operation53Callback, e), OperationCompletedHandler88)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 54 chain of OperationCompletedHandler69 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation54Completed(ByVal e As OperationCompletedHandler69)
        ' Handlers registered for operation 54 keep their target objects alive through this field
        ' until removed.
        _operation54Callback = CType(System.Delegate.Combine(_operation54Callback, e), OperationCompletedHandler69)
    End Sub

    ''' <summary>
    ''' Removal for operation 54 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation54Completed(ByVal e As OperationCompletedHandler69)
        ' Once removed, the handler's target is no longer referenced by the operation 54 chain.
        _operation54Callback = CType(System.Delegate.Remove(_operation54Callback, e), OperationCompletedHandler69)
    End Sub

    ''' <summary>
    ''' Registers e for operation 55 with type OperationCompletedHandler89.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation55Completed(ByVal e As OperationCompletedHandler89)
        ' Registering the same handler for operations 54 and 55 creates two independent
        ' registrations, one per field.
        _operation55Callback = CType(System.Delegate.Combine(_operation55Callback, e), OperationCompletedHandler89)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 55 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation55Completed(ByVal e As OperationCompletedHandler89)
        ' Removing e here leaves any registration of e on operation 54 untouched.
        _operation55Callback = CType(System.Delegate.Remove(_operation55Callback, e), OperationCompletedHandler89)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 56 chain of OperationCompletedHandler139 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation56Completed(ByVal e As OperationCompletedHandler139)
        ' The assignment always stores the Combine result, even when that result is the same
        ' chain.
        _operation56Callback = CType(System.Delegate.Combine(_operation56Callback, e), OperationCompletedHandler139)
    End Sub

    ''' <summary>
    ''' Removal for operation 56 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation56Completed(ByVal e As OperationCompletedHandler139)
        ' Removing h1 from [h2] returns [h2] and the field is rewritten with the same value.
        _operation56Callback = CType(System.Delegate.Remove(_operation56Callback, e), OperationCompletedHandler139)
    End Sub

    ''' <summary>
    ''' Registers e for operation 57 with type OperationCompletedHandler202, the highest type number
    ''' paired in this class.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation57Completed(ByVal e As OperationCompletedHandler202)
        ' With an empty field, adding h1 stores h1; adding h2 then stores [h1, h2].
        _operation57Callback = CType(System.Delegate.Combine(_operation57Callback, e), OperationCompletedHandler202)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 57 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation57Completed(ByVal e As OperationCompletedHandler202)
        ' Removing h1 from [h1, h2] leaves h2 as a single OperationCompletedHandler202.
        _operation57Callback = CType(System.Delegate.Remove(_operation57Callback, e), OperationCompletedHandler202)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 58 chain of OperationCompletedHandler131 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation58Completed(ByVal e As OperationCompletedHandler131)
        ' Both inputs to Combine are OperationCompletedHandler131, so the cast on the result
        ' matches the field type.
        _operation58Callback = CType(System.Delegate.Combine(_operation58Callback, e), OperationCompletedHandler131)
    End Sub

    ''' <summary>
    ''' Removal for operation 58 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation58Completed(ByVal e As OperationCompletedHandler131)
        ' Removing from the operation 58 chain never reorders the remaining handlers.
        _operation58Callback = CType(System.Delegate.Remove(_operation58Callback, e), OperationCompletedHandler131)
    End Sub

    ''' <summary>
    ''' Registers e for operation 59 with type OperationCompletedHandler154.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation59Completed(ByVal e As OperationCompletedHandler154)
        ' Operation 59 uses type 154 while operation 60 uses type 153, so the pairs do not run in
        ' the same order.
        _operation59Callback = CType(System.Delegate.Combine(_operation59Callback, e), OperationCompletedHandler154)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 59 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation59Completed(ByVal e As OperationCompletedHandler154)
        ' Removing e from an empty operation 59 chain leaves Nothing.
        _operation59Callback = CType(System.Delegate.Remove(_operation59Callback, e), OperationCompletedHandler154)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 60 chain of OperationCompletedHandler153 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation60Completed(ByVal e As OperationCompletedHandler153)
        ' Adding h1 to [h1] gives [h1, h1], and each invocation then calls h1 twice.
        _operation60Callback = CType(System.Delegate.Combine(_operation60Callback, e), OperationCompletedHandler153)
    End Sub

    ''' <summary>
    ''' Removal for operation 60 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation60Completed(ByVal e As OperationCompletedHandler153)
        ' One removal of h1 from [h1, h1] leaves [h1].
        _operation60Callback = CType(System.Delegate.Remove(_operation60Callback, e), OperationCompletedHandler153)
    End Sub

    ''' <summary>
    ''' Registers e for operation 61 with type OperationCompletedHandler132.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation61Completed(ByVal e As OperationCompletedHandler132)
        ' Combine keeps the chain in registration order, so h1 added before h2 runs before h2.
        _operation61Callback = CType(System.Delegate.Combine(_operation61Callback, e), OperationCompletedHandler132)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 61 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation61Completed(ByVal e As OperationCompletedHandler132)
        ' Removing h2 from [h1, h2] returns h1 alone.
        _operation61Callback = CType(System.Delegate.Remove(_operation61Callback, e), OperationCompletedHandler132)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 62 chain of OperationCompletedHandler152 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation62Completed(ByVal e As OperationCompletedHandler152)
        ' With [h1, h2] stored, adding h3 produces a new three-entry chain and leaves the old
        ' two-entry delegate unchanged.
        _operation62Callback = CType(System.Delegate.Combine(_operation62Callback, e), OperationCompletedHandler152)
    End Sub

    ''' <summary>
    ''' Removal for operation 62 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation62Completed(ByVal e As OperationCompletedHandler152)
        ' Removing [h1, h2, h3] as a whole from the same three-entry chain returns Nothing.
        _operation62Callback = CType(System.Delegate.Remove(_operation62Callback, e), OperationCompletedHandler152)
    End Sub

    ''' <summary>
    ''' Registers e for operation 63 with type OperationCompletedHandler159.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation63Completed(ByVal e As OperationCompletedHandler159)
        ' A Nothing e leaves the operation 63 chain unchanged.
        _operation63Callback = CType(System.Delegate.Combine(_operation63Callback, e), OperationCompletedHandler159)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 63 chain.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation63Completed(ByVal e As OperationCompletedHandler159)
        ' A handler added twice to operation 63 is still registered once after a single removal.
        _operation63Callback = CType(System.Delegate.Remove(_operation63Callback, e), OperationCompletedHandler159)
    End Sub

    ''' <summary>
    ''' Appends e to the operation 64 chain of OperationCompletedHandler1 handlers.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation64Completed(ByVal e As OperationCompletedHandler1)
        ' Adding h1 then h2 then h3 gives [h1, h2, h3] for operation 64.
        _operation64Callback = CType(System.Delegate.Combine(_operation64Callback, e), OperationCompletedHandler1)
    End Sub

    ''' <summary>
    ''' Removal for operation 64 under the instance lock.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation64Completed(ByVal e As OperationCompletedHandler1)
        ' Removing h3 from [h1, h2, h3] leaves [h1, h2].
        _operation64Callback = CType(System.Delegate.Remove(_operation64Callback, e), OperationCompletedHandler1)
    End Sub

    ''' <summary>
    ''' Registers e for operation 65 with type OperationCompletedHandler45, under the same
    ''' per-instance lock as every other accessor here.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub AddOperation65Completed(ByVal e As OperationCompletedHandler45)
        ' Combine(Nothing, e) stores e on the first add; each later add appends to the end of the
        ' operation 65 chain.
        _operation65Callback = CType(System.Delegate.Combine(_operation65Callback, e), OperationCompletedHandler45)
    End Sub

    ''' <summary>
    ''' Removes e from the operation 65 chain; like every Remove method here, it drops only the last
    ''' matching entry.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized), System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub RemoveOperation65Completed(ByVal e As OperationCompletedHandler45)
        ' When the last OperationCompletedHandler45 is removed, the field becomes Nothing, which
        ' means no handlers are registered for operation 65.
        _operation65Callback = CType(System.Delegate.Remove(_operation65Callback, e), OperationCompletedHandler45)
    End Sub

End Class
