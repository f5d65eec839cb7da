Option Strict Off
Option Explicit On

Imports System.Runtime.CompilerServices

Partial Public NotInheritable Class IntegrationSoapClient
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Each field holds the combined subscribers for one operation's completion notification, or
    ''' Nothing when no one is subscribed. Delegates are immutable, so every Add or Remove below
    ''' builds a new invocation list and replaces the field. Code that already read the old value
    ''' keeps invoking the old list.
    ''' </summary>
    Private _operation01CompletedHandler As OperationCompletedHandler35
    ''' <summary>
    ''' Each field's delegate type is also named in its pair's parameter and in the DirectCast, so
    ''' all three must agree. The trailing number in a type name is not the operation number. This
    ''' field for Operation02 holds OperationCompletedHandler179, so look each type up rather than
    ''' deriving it from the field's position.
    ''' </summary>
    Private _operation02CompletedHandler As OperationCompletedHandler179
    ''' <summary>
    ''' OperationCompletedHandler18 here and OperationCompletedHandler19 on the next field are
    ''' distinct delegate types, even though their numbers are adjacent. Distinct delegate types do
    ''' not convert into one another. A handler built for Operation03 therefore cannot be stored in
    ''' Operation04's field, even if the two signatures look alike.
    ''' </summary>
    Private _operation03CompletedHandler As OperationCompletedHandler18
    Private _operation04CompletedHandler As OperationCompletedHandler19
    ''' <summary>
    ''' These are instance fields, not Shared ones. Each client object keeps its own subscriber
    ''' lists. A handler added on one IntegrationSoapClient instance is not held by any other
    ''' instance, and is not reachable through one.
    ''' </summary>
    Private _operation05CompletedHandler As OperationCompletedHandler195
    Private _operation06CompletedHandler As OperationCompletedHandler58
    ''' <summary>
    ''' A stored delegate holds a reference to its target object. An object that subscribed one of
    ''' its instance methods therefore stays reachable for as long as this client holds the list,
    ''' until the matching Remove takes that entry out.
    ''' </summary>
    Private _operation07CompletedHandler As OperationCompletedHandler106
    Private _operation08CompletedHandler As OperationCompletedHandler48
    Private _operation09CompletedHandler As OperationCompletedHandler193
    ''' <summary>
    ''' Declaration order has no effect on behaviour. Each Add and Remove finds its field by name,
    ''' so the fields can be regrouped as long as every name and type stays what its pair expects.
    ''' </summary>
    Private _operation10CompletedHandler As ServiceCompletedHandler05
    Private _operation11CompletedHandler As OperationCompletedHandler47
    Private _operation12CompletedHandler As OperationCompletedHandler27
    Private _operation13CompletedHandler As OperationCompletedHandler25
    Private _operation14CompletedHandler As OperationCompletedHandler26
    ''' <summary>
    ''' A field typed as a ServiceCompletedHandler builds its list the same way as one typed as an
    ''' OperationCompletedHandler, because Combine and Remove treat every delegate type alike. Only
    ''' the handler type that the pair accepts differs.
    ''' </summary>
    Private _operation15CompletedHandler As ServiceCompletedHandler06
    Private _operation16CompletedHandler As OperationCompletedHandler192
    Private _operation17CompletedHandler As OperationCompletedHandler10
    Private _operation18CompletedHandler As OperationCompletedHandler198
    Private _operation19CompletedHandler As OperationCompletedHandler182
    Private _operation20CompletedHandler As ServiceCompletedHandler13
    Private _operation21CompletedHandler As OperationCompletedHandler197
    Private _operation22CompletedHandler As OperationCompletedHandler105
    Private _operation23CompletedHandler As OperationCompletedHandler63
    Private _operation24CompletedHandler As OperationCompletedHandler38
    ''' <summary>
    ''' A reference assignment is atomic. Code that reads one of these fields without taking the
    ''' instance lock therefore sees either the list from before an Add or Remove or the one after
    ''' it, never a half-built list.
    ''' </summary>
    Private _operation25CompletedHandler As OperationCompletedHandler104
    Private _operation26CompletedHandler As OperationCompletedHandler62
    Private _operation27CompletedHandler As OperationCompletedHandler122
    Private _operation28CompletedHandler As OperationCompletedHandler21
    Private _operation29CompletedHandler As OperationCompletedHandler56
    Private _operation30CompletedHandler As OperationCompletedHandler9
    Private _operation31CompletedHandler As OperationCompletedHandler57
    Private _operation32CompletedHandler As ServiceCompletedHandler24
    Private _operation33CompletedHandler As OperationCompletedHandler199
    Private _operation34CompletedHandler As OperationCompletedHandler80
    Private _operation35CompletedHandler As ServiceCompletedHandler22
    Private _operation36CompletedHandler As OperationCompletedHandler200
    Private _operation37CompletedHandler As OperationCompletedHandler82
    Private _operation38CompletedHandler As ServiceCompletedHandler07
    Private _operation39CompletedHandler As ServiceCompletedHandler08
    Private _operation40CompletedHandler As OperationCompletedHandler4
    Private _operation41CompletedHandler As OperationCompletedHandler194
    Private _operation42CompletedHandler As OperationCompletedHandler145
    Private _operation43CompletedHandler As OperationCompletedHandler16
    Private _operation44CompletedHandler As OperationCompletedHandler178
    Private _operation45CompletedHandler As OperationCompletedHandler133
    ''' <summary>
    ''' From here on, some fields are named after service methods rather than numbered. The Add and
    ''' Remove pairs for Operation46 to Operation59, except 53, 56 and 57, write to these named
    ''' fields. When renumbering or reordering, keep each pair pointing at its own field and
    ''' delegate type.
    ''' </summary>
    Private _getOrderTypeFieldsCompletedHandler As OperationCompletedHandler114
    ''' <summary>
    ''' Only AddOperation47Completed and RemoveOperation47Completed write this field, both with
    ''' OperationCompletedHandler113. The field above it belongs to Operation46 and has
    ''' OperationCompletedHandler114.
    ''' </summary>
    Private _getOrderTypeFieldsWithStateCompletedHandler As OperationCompletedHandler113
    Private _getOrderTypeChangesCompletedHandler As OperationCompletedHandler112
    ''' <summary>
    ''' Only the Operation49 pair writes this field, with OperationCompletedHandler156. The next two
    ''' fields belong to Operation50 and Operation51.
    ''' </summary>
    Private _getPaymentsCompletedHandler As OperationCompletedHandler156
    Private _getOrderPaymentsNoRemoteCodeCompletedHandler As OperationCompletedHandler8
    ''' <summary>
    ''' This is Operation51's field. Its type, OperationCompletedHandler7, differs from the
    ''' OperationCompletedHandler8 of Operation50 just above. Handlers for these two fields are not
    ''' interchangeable, even though the field names share a long prefix.
    ''' </summary>
    Private _getOrderPaymentsNoRemoteCodeAndOrderTypeIDCompletedHandler As OperationCompletedHandler7
    Private _insertPaymentCompletedHandler As ServiceCompletedHandler15
    ''' <summary>
    ''' This numbered field sits between the named payment fields and the named appointment fields.
    ''' Only the Operation53 pair writes it.
    ''' </summary>
    Private _operation53CompletedHandler As OperationCompletedHandler123
    Private _getAppointmentsCompletedHandler As OperationCompletedHandler85
    Private _insertAppointmentCompletedHandler As OperationCompletedHandler115
    ''' <summary>
    ''' The fields for Operation56 and Operation57 sit between the appointment fields. Their types,
    ''' OperationCompletedHandler142 and OperationCompletedHandler143, are distinct, and each
    ''' belongs only to its own pair.
    ''' </summary>
    Private _operation56CompletedHandler As OperationCompletedHandler142
    Private _operation57CompletedHandler As OperationCompletedHandler143
    ''' <summary>
    ''' The Operation58 pair writes this field with OperationCompletedHandler84. The field after it
    ''' belongs to Operation59 and has OperationCompletedHandler116.
    ''' </summary>
    Private _getAppointmentJSUsersCompletedHandler As OperationCompletedHandler84
    Private _insertAppointmentJSUserCompletedHandler As OperationCompletedHandler116
    ''' <summary>
    ''' From Operation60 to Operation65 the fields are numbered again. Each one is written only by
    ''' the pair with the same number.
    ''' </summary>
    Private _operation60CompletedHandler As OperationCompletedHandler144
    Private _operation61CompletedHandler As OperationCompletedHandler161
    Private _operation62CompletedHandler As OperationCompletedHandler86
    Private _operation63CompletedHandler As OperationCompletedHandler50
    Private _operation64CompletedHandler As OperationCompletedHandler49
    Private _operation65CompletedHandler As OperationCompletedHandler30
    ''' <summary>
    ''' This field is written by AddOperation66Completed, not by the Operation01 methods. Its
    ''' delegate type, OperationCompletedHandler53, differs from that of
    ''' _operation01CompletedHandler, so the two subscriber lists are separate and a handler cannot
    ''' move from one to the other.
    ''' </summary>
    Private _operation01Callback As OperationCompletedHandler53

    ''' <summary>
    ''' Synchronized on an instance method holds a lock on the client instance for the whole call.
    ''' Without it, two threads subscribing at once could both read the same old list, and one
    ''' subscription would be lost when the second write overwrites the first. Any other code that
    ''' locks on this instance contends with every Add and Remove here. DebuggerNonUserCode makes
    ''' the debugger treat these methods as framework code, so stepping passes over them.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation01Completed(ByVal e As OperationCompletedHandler35)
        ' Delegate.Remove takes out only the last matching occurrence. A handler added twice
        ' therefore stays subscribed once after a single removal. Removing a handler that was
        ' never added, or passing Nothing, leaves the list unchanged and raises no error. Removing
        ' the only handler sets the field back to Nothing.
        _operation01CompletedHandler = DirectCast([Delegate].Remove(_operation01CompletedHandler, e), OperationCompletedHandler35)
    End Sub

    ''' <summary>
    ''' Combine does not check for duplicates. Adding the same handler twice puts it in the list
    ''' twice, so it runs twice per notification until it has been removed twice.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation02Completed(ByVal e As OperationCompletedHandler179)
        ' Combine returns e itself when the field is Nothing, and returns the current list
        ' unchanged when e is Nothing. Neither the first subscription nor a Nothing argument needs
        ' a guard. The result is a new list, so the assignment must stay inside the synchronized
        ' method for the lock to cover both the read and the write.
        _operation02CompletedHandler = DirectCast([Delegate].Combine(_operation02CompletedHandler, e), OperationCompletedHandler179)
    End Sub

    ''' <summary>
    ''' Remove also works on a field that is still Nothing. It returns Nothing, and DirectCast of
    ''' Nothing succeeds, so a Remove before any Add ends with the field still at Nothing.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation02Completed(ByVal e As OperationCompletedHandler179)
        ' DirectCast is needed because Combine and Remove are typed as the base Delegate. Because
        ' of that typing, a mismatch between the field type and the parameter type still compiles
        ' and fails only at run time, on the first call. Keep the field, the parameter and the
        ' cast on the same delegate type in every pair.
        _operation02CompletedHandler = DirectCast([Delegate].Remove(_operation02CompletedHandler, e), OperationCompletedHandler179)
    End Sub

    ''' <summary>
    ''' These methods are ordinary public Subs, not event accessors. Subscribers call
    ''' AddOperation03Completed and RemoveOperation03Completed directly, and AddHandler and
    ''' RemoveHandler cannot target them.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation03Completed(ByVal e As OperationCompletedHandler18)
        ' Example: with the field at Nothing, adding handler A stores A itself. Adding B then
        ' stores a new list holding A and then B. The earlier single-entry delegate A is left as
        ' it was for anyone still holding it.
        _operation03CompletedHandler = DirectCast([Delegate].Combine(_operation03CompletedHandler, e), OperationCompletedHandler18)
    End Sub

    ''' <summary>
    ''' Remove matches by delegate equality, not by object identity. Two delegates are equal when
    ''' they name the same method on the same target. An AddressOf obj.Handler passed to Add can
    ''' therefore be removed later with a freshly written AddressOf obj.Handler.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation03Completed(ByVal e As OperationCompletedHandler18)
        ' Example: with A then B stored, removing A leaves a list holding only B. Removing B then
        ' yields Nothing, so the field is back in its starting state and the next Add begins a new
        ' list.
        _operation03CompletedHandler = DirectCast([Delegate].Remove(_operation03CompletedHandler, e), OperationCompletedHandler18)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation04Completed(ByVal e As OperationCompletedHandler19)
        ' Combine appends e after the entries already stored. When the combined list is invoked as
        ' a whole, its handlers therefore run in the order they were added.
        _operation04CompletedHandler = DirectCast([Delegate].Combine(_operation04CompletedHandler, e), OperationCompletedHandler19)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation04Completed(ByVal e As OperationCompletedHandler19)
        ' When e is itself a combined list, Remove takes it out only if its entries appear as one
        ' unbroken run in the same order. With A, B, C stored, removing A+B leaves C, but removing
        ' A+C leaves all three.
        _operation04CompletedHandler = DirectCast([Delegate].Remove(_operation04CompletedHandler, e), OperationCompletedHandler19)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation05Completed(ByVal e As OperationCompletedHandler195)
        ' Adding a combined delegate adds each of its entries. With A stored, adding B+C stores A,
        ' B, C, and any one of the three can later be removed on its own.
        _operation05CompletedHandler = DirectCast([Delegate].Combine(_operation05CompletedHandler, e), OperationCompletedHandler195)
    End Sub

    ''' <summary>
    ''' Two separately written lambdas compile to two different methods. An inline lambda given to
    ''' Add and an identical-looking inline lambda given to Remove are therefore not equal, and
    ''' nothing is removed. Keep the delegate in a variable if it must be removed later.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation05Completed(ByVal e As OperationCompletedHandler195)
        _operation05CompletedHandler = DirectCast([Delegate].Remove(_operation05CompletedHandler, e), OperationCompletedHandler195)
    End Sub

    ''' <summary>
    ''' The lock is the client instance itself, not one lock per field. An Add on this operation
    ''' waits for an Add or Remove on any other operation of the same client to finish.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation06Completed(ByVal e As OperationCompletedHandler58)
        _operation06CompletedHandler = DirectCast([Delegate].Combine(_operation06CompletedHandler, e), OperationCompletedHandler58)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation06Completed(ByVal e As OperationCompletedHandler58)
        ' Example with a repeated handler: with A, B, A stored, removing A drops the final A and
        ' leaves A, B. The surviving A still runs before B.
        _operation06CompletedHandler = DirectCast([Delegate].Remove(_operation06CompletedHandler, e), OperationCompletedHandler58)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation07Completed(ByVal e As OperationCompletedHandler106)
        ' Combine and Remove each copy the invocation list into a new delegate. The work, and the
        ' time the lock is held, therefore grow with the number of subscribers on this operation.
        _operation07CompletedHandler = DirectCast([Delegate].Combine(_operation07CompletedHandler, e), OperationCompletedHandler106)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation07Completed(ByVal e As OperationCompletedHandler106)
        ' Delegates for the same method on different objects are not equal. With AddressOf x.Done
        ' and AddressOf y.Done both stored, removing AddressOf x.Done leaves only the entry for y.
        _operation07CompletedHandler = DirectCast([Delegate].Remove(_operation07CompletedHandler, e), OperationCompletedHandler106)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation08Completed(ByVal e As OperationCompletedHandler48)
        ' ByVal passes a copy of the delegate reference, and a delegate object cannot be altered
        ' after it is created. The caller cannot change what was stored by later reassigning its
        ' own variable.
        _operation08CompletedHandler = DirectCast([Delegate].Combine(_operation08CompletedHandler, e), OperationCompletedHandler48)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation08Completed(ByVal e As OperationCompletedHandler48)
        ' Remove given the whole stored list as e returns Nothing. With A, B stored, passing the
        ' combined A+B removes both at once and clears the field.
        _operation08CompletedHandler = DirectCast([Delegate].Remove(_operation08CompletedHandler, e), OperationCompletedHandler48)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation09Completed(ByVal e As OperationCompletedHandler193)
        ' Delegates for a Shared method carry no target. Two AddressOf expressions naming the same
        ' Shared method are equal, so either one removes the other's entry.
        _operation09CompletedHandler = DirectCast([Delegate].Combine(_operation09CompletedHandler, e), OperationCompletedHandler193)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation09Completed(ByVal e As OperationCompletedHandler193)
        ' If Combine or Remove throws, as they do when the two delegates differ in type, the
        ' assignment never runs and the field keeps its old list.
        _operation09CompletedHandler = DirectCast([Delegate].Remove(_operation09CompletedHandler, e), OperationCompletedHandler193)
    End Sub

    ''' <summary>
    ''' This pair takes a ServiceCompletedHandler type where its neighbours take
    ''' OperationCompletedHandler types, as do the Operation15, 20, 32, 35, 38, 39 and 52 pairs. The
    ''' field declared above for each operation fixes which type is used.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation10Completed(ByVal e As ServiceCompletedHandler05)
        ' The ServiceCompletedHandler05 parameter fixes the type that callers must build. An
        ' AddressOf or lambda passed here is converted to ServiceCompletedHandler05 at the call
        ' site, so its signature must fit that delegate.
        _operation10CompletedHandler = DirectCast([Delegate].Combine(_operation10CompletedHandler, e), ServiceCompletedHandler05)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation10Completed(ByVal e As ServiceCompletedHandler05)
        ' Removing a handler from Operation10 never touches another operation's field, even one
        ' holding the same method, because each pair reads and writes only its own field.
        _operation10CompletedHandler = DirectCast([Delegate].Remove(_operation10CompletedHandler, e), ServiceCompletedHandler05)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation11Completed(ByVal e As OperationCompletedHandler47)
        ' After every call the field is either Nothing or a delegate whose run-time type is
        ' exactly OperationCompletedHandler47. DirectCast accepts no other type, and no type can
        ' derive from a delegate type.
        _operation11CompletedHandler = DirectCast([Delegate].Combine(_operation11CompletedHandler, e), OperationCompletedHandler47)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation11Completed(ByVal e As OperationCompletedHandler47)
        ' Remove does not report whether anything was taken out, and this Sub returns nothing
        ' either way. A caller that needs to know whether it was subscribed has to track that
        ' itself.
        _operation11CompletedHandler = DirectCast([Delegate].Remove(_operation11CompletedHandler, e), OperationCompletedHandler47)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation12Completed(ByVal e As OperationCompletedHandler27)
        _operation12CompletedHandler = DirectCast([Delegate].Combine(_operation12CompletedHandler, e), OperationCompletedHandler27)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation12Completed(ByVal e As OperationCompletedHandler27)
        ' Synchronized uses the same reentrant monitor as a SyncLock on this client. A thread that
        ' already holds a SyncLock on the client can still call this Remove without deadlocking.
        _operation12CompletedHandler = DirectCast([Delegate].Remove(_operation12CompletedHandler, e), OperationCompletedHandler27)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation13Completed(ByVal e As OperationCompletedHandler25)
        _operation13CompletedHandler = DirectCast([Delegate].Combine(_operation13CompletedHandler, e), OperationCompletedHandler25)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation13Completed(ByVal e As OperationCompletedHandler25)
        ' Option Strict Off does not loosen DirectCast. The cast still requires the result to be
        ' exactly OperationCompletedHandler25 or Nothing, and no conversion is attempted.
        _operation13CompletedHandler = DirectCast([Delegate].Remove(_operation13CompletedHandler, e), OperationCompletedHandler25)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation14Completed(ByVal e As OperationCompletedHandler26)
        _operation14CompletedHandler = DirectCast([Delegate].Combine(_operation14CompletedHandler, e), OperationCompletedHandler26)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation14Completed(ByVal e As OperationCompletedHandler26)
        ' The lists record only a target and a method, not the thread that subscribed. A handler
        ' added on one thread is removed the same way from any other thread.
        _operation14CompletedHandler = DirectCast([Delegate].Remove(_operation14CompletedHandler, e), OperationCompletedHandler26)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation15Completed(ByVal e As ServiceCompletedHandler06)
        ' Example: adding A, B and C in turn builds three separate lists, holding one, two and
        ' three entries. Each is a new object, and the field ends on the last one.
        _operation15CompletedHandler = DirectCast([Delegate].Combine(_operation15CompletedHandler, e), ServiceCompletedHandler06)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation15Completed(ByVal e As ServiceCompletedHandler06)
        _operation15CompletedHandler = DirectCast([Delegate].Remove(_operation15CompletedHandler, e), ServiceCompletedHandler06)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation16Completed(ByVal e As OperationCompletedHandler192)
        _operation16CompletedHandler = DirectCast([Delegate].Combine(_operation16CompletedHandler, e), OperationCompletedHandler192)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation16Completed(ByVal e As OperationCompletedHandler192)
        _operation16CompletedHandler = DirectCast([Delegate].Remove(_operation16CompletedHandler, e), OperationCompletedHandler192)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation17Completed(ByVal e As OperationCompletedHandler10)
        _operation17CompletedHandler = DirectCast([Delegate].Combine(_operation17CompletedHandler, e), OperationCompletedHandler10)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation17Completed(ByVal e As OperationCompletedHandler10)
        ' Because the class is Partial, any part of IntegrationSoapClient can read these Private
        ' fields. The lock taken here only orders code that also locks this instance.
        _operation17CompletedHandler = DirectCast([Delegate].Remove(_operation17CompletedHandler, e), OperationCompletedHandler10)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation18Completed(ByVal e As OperationCompletedHandler198)
        _operation18CompletedHandler = DirectCast([Delegate].Combine(_operation18CompletedHandler, e), OperationCompletedHandler198)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation18Completed(ByVal e As OperationCompletedHandler198)
        _operation18CompletedHandler = DirectCast([Delegate].Remove(_operation18CompletedHandler, e), OperationCompletedHandler198)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation19Completed(ByVal e As OperationCompletedHandler182)
        _operation19CompletedHandler = DirectCast([Delegate].Combine(_operation19CompletedHandler, e), OperationCompletedHandler182)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation19Completed(ByVal e As OperationCompletedHandler182)
        ' These Subs are not Overridable and the class is NotInheritable, so a call to
        ' RemoveOperation19Completed always runs this body and no derived class can replace it.
        _operation19CompletedHandler = DirectCast([Delegate].Remove(_operation19CompletedHandler, e), OperationCompletedHandler182)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation20Completed(ByVal e As ServiceCompletedHandler13)
        ' AddressOf converts a method to ServiceCompletedHandler13 here and to a different type
        ' for any other operation, producing two unrelated delegates. Subscribing one method to
        ' two operations takes one Add, and later one Remove, for each operation.
        _operation20CompletedHandler = DirectCast([Delegate].Combine(_operation20CompletedHandler, e), ServiceCompletedHandler13)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation20Completed(ByVal e As ServiceCompletedHandler13)
        _operation20CompletedHandler = DirectCast([Delegate].Remove(_operation20CompletedHandler, e), ServiceCompletedHandler13)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation21Completed(ByVal e As OperationCompletedHandler197)
        _operation21CompletedHandler = DirectCast([Delegate].Combine(_operation21CompletedHandler, e), OperationCompletedHandler197)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation21Completed(ByVal e As OperationCompletedHandler197)
        ' Add and Remove never invoke the delegates they store; they only rebuild the list. A
        ' handler that would throw cannot disturb subscribing or unsubscribing.
        _operation21CompletedHandler = DirectCast([Delegate].Remove(_operation21CompletedHandler, e), OperationCompletedHandler197)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation22Completed(ByVal e As OperationCompletedHandler105)
        _operation22CompletedHandler = DirectCast([Delegate].Combine(_operation22CompletedHandler, e), OperationCompletedHandler105)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation22Completed(ByVal e As OperationCompletedHandler105)
        _operation22CompletedHandler = DirectCast([Delegate].Remove(_operation22CompletedHandler, e), OperationCompletedHandler105)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation23Completed(ByVal e As OperationCompletedHandler63)
        _operation23CompletedHandler = DirectCast([Delegate].Combine(_operation23CompletedHandler, e), OperationCompletedHandler63)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation23Completed(ByVal e As OperationCompletedHandler63)
        ' Remove takes out the last occurrence of e's whole list. With A, B, A, B stored, removing
        ' the combined A+B takes out the second run and leaves A, B.
        _operation23CompletedHandler = DirectCast([Delegate].Remove(_operation23CompletedHandler, e), OperationCompletedHandler63)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation24Completed(ByVal e As OperationCompletedHandler38)
        _operation24CompletedHandler = DirectCast([Delegate].Combine(_operation24CompletedHandler, e), OperationCompletedHandler38)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation24Completed(ByVal e As OperationCompletedHandler38)
        _operation24CompletedHandler = DirectCast([Delegate].Remove(_operation24CompletedHandler, e), OperationCompletedHandler38)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation25Completed(ByVal e As OperationCompletedHandler104)
        _operation25CompletedHandler = DirectCast([Delegate].Combine(_operation25CompletedHandler, e), OperationCompletedHandler104)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation25Completed(ByVal e As OperationCompletedHandler104)
        _operation25CompletedHandler = DirectCast([Delegate].Remove(_operation25CompletedHandler, e), OperationCompletedHandler104)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation26Completed(ByVal e As OperationCompletedHandler62)
        ' The handler stored for Operation26 is the one passed in, not a wrapper. Comparing a
        ' later Remove argument against it uses the same equality rules as every other pair.
        _operation26CompletedHandler = DirectCast([Delegate].Combine(_operation26CompletedHandler, e), OperationCompletedHandler62)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation26Completed(ByVal e As OperationCompletedHandler62)
        _operation26CompletedHandler = DirectCast([Delegate].Remove(_operation26CompletedHandler, e), OperationCompletedHandler62)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation27Completed(ByVal e As OperationCompletedHandler122)
        _operation27CompletedHandler = DirectCast([Delegate].Combine(_operation27CompletedHandler, e), OperationCompletedHandler122)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation27Completed(ByVal e As OperationCompletedHandler122)
        _operation27CompletedHandler = DirectCast([Delegate].Remove(_operation27CompletedHandler, e), OperationCompletedHandler122)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation28Completed(ByVal e As OperationCompletedHandler21)
        _operation28CompletedHandler = DirectCast([Delegate].Combine(_operation28CompletedHandler, e), OperationCompletedHandler21)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation28Completed(ByVal e As OperationCompletedHandler21)
        _operation28CompletedHandler = DirectCast([Delegate].Remove(_operation28CompletedHandler, e), OperationCompletedHandler21)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation29Completed(ByVal e As OperationCompletedHandler56)
        ' The field stores the delegate only; no copy of the handler's target is made. Any state
        ' changed on that target after subscribing is what the handler works with when it runs.
        _operation29CompletedHandler = DirectCast([Delegate].Combine(_operation29CompletedHandler, e), OperationCompletedHandler56)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation29Completed(ByVal e As OperationCompletedHandler56)
        _operation29CompletedHandler = DirectCast([Delegate].Remove(_operation29CompletedHandler, e), OperationCompletedHandler56)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation30Completed(ByVal e As OperationCompletedHandler9)
        _operation30CompletedHandler = DirectCast([Delegate].Combine(_operation30CompletedHandler, e), OperationCompletedHandler9)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation30Completed(ByVal e As OperationCompletedHandler9)
        _operation30CompletedHandler = DirectCast([Delegate].Remove(_operation30CompletedHandler, e), OperationCompletedHandler9)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation31Completed(ByVal e As OperationCompletedHandler57)
        _operation31CompletedHandler = DirectCast([Delegate].Combine(_operation31CompletedHandler, e), OperationCompletedHandler57)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation31Completed(ByVal e As OperationCompletedHandler57)
        _operation31CompletedHandler = DirectCast([Delegate].Remove(_operation31CompletedHandler, e), OperationCompletedHandler57)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation32Completed(ByVal e As ServiceCompletedHandler24)
        ' The lock is taken even when e is Nothing and the call changes nothing. A Nothing
        ' argument still waits for any other Add or Remove running on the same client.
        _operation32CompletedHandler = DirectCast([Delegate].Combine(_operation32CompletedHandler, e), ServiceCompletedHandler24)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation32Completed(ByVal e As ServiceCompletedHandler24)
        _operation32CompletedHandler = DirectCast([Delegate].Remove(_operation32CompletedHandler, e), ServiceCompletedHandler24)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation33Completed(ByVal e As OperationCompletedHandler199)
        _operation33CompletedHandler = DirectCast([Delegate].Combine(_operation33CompletedHandler, e), OperationCompletedHandler199)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation33Completed(ByVal e As OperationCompletedHandler199)
        ' Only the method and the target decide equality, not when or where the delegate was
        ' created. A delegate built in one method can therefore remove an equal one that was added
        ' elsewhere.
        _operation33CompletedHandler = DirectCast([Delegate].Remove(_operation33CompletedHandler, e), OperationCompletedHandler199)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation34Completed(ByVal e As OperationCompletedHandler80)
        _operation34CompletedHandler = DirectCast([Delegate].Combine(_operation34CompletedHandler, e), OperationCompletedHandler80)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation34Completed(ByVal e As OperationCompletedHandler80)
        _operation34CompletedHandler = DirectCast([Delegate].Remove(_operation34CompletedHandler, e), OperationCompletedHandler80)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation35Completed(ByVal e As ServiceCompletedHandler22)
        _operation35CompletedHandler = DirectCast([Delegate].Combine(_operation35CompletedHandler, e), ServiceCompletedHandler22)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation35Completed(ByVal e As ServiceCompletedHandler22)
        _operation35CompletedHandler = DirectCast([Delegate].Remove(_operation35CompletedHandler, e), ServiceCompletedHandler22)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation36Completed(ByVal e As OperationCompletedHandler200)
        _operation36CompletedHandler = DirectCast([Delegate].Combine(_operation36CompletedHandler, e), OperationCompletedHandler200)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation36Completed(ByVal e As OperationCompletedHandler200)
        ' Operation36 takes OperationCompletedHandler200, which is unrelated to Operation35's
        ' ServiceCompletedHandler22 just above. A handler for one cannot be passed to the other
        ' pair.
        _operation36CompletedHandler = DirectCast([Delegate].Remove(_operation36CompletedHandler, e), OperationCompletedHandler200)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation37Completed(ByVal e As OperationCompletedHandler82)
        _operation37CompletedHandler = DirectCast([Delegate].Combine(_operation37CompletedHandler, e), OperationCompletedHandler82)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation37Completed(ByVal e As OperationCompletedHandler82)
        _operation37CompletedHandler = DirectCast([Delegate].Remove(_operation37CompletedHandler, e), OperationCompletedHandler82)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation38Completed(ByVal e As ServiceCompletedHandler07)
        ' The cast target, ServiceCompletedHandler07, is spelled both here and in the Remove
        ' below. Both must change together with the field, or the first Add after the edit fails
        ' at run time.
        _operation38CompletedHandler = DirectCast([Delegate].Combine(_operation38CompletedHandler, e), ServiceCompletedHandler07)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation38Completed(ByVal e As ServiceCompletedHandler07)
        _operation38CompletedHandler = DirectCast([Delegate].Remove(_operation38CompletedHandler, e), ServiceCompletedHandler07)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation39Completed(ByVal e As ServiceCompletedHandler08)
        _operation39CompletedHandler = DirectCast([Delegate].Combine(_operation39CompletedHandler, e), ServiceCompletedHandler08)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation39Completed(ByVal e As ServiceCompletedHandler08)
        ' Operation39's list is independent of Operation38's, although both use
        ' ServiceCompletedHandler types. Clearing one leaves the other as it was.
        _operation39CompletedHandler = DirectCast([Delegate].Remove(_operation39CompletedHandler, e), ServiceCompletedHandler08)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation40Completed(ByVal e As OperationCompletedHandler4)
        _operation40CompletedHandler = DirectCast([Delegate].Combine(_operation40CompletedHandler, e), OperationCompletedHandler4)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation40Completed(ByVal e As OperationCompletedHandler4)
        _operation40CompletedHandler = DirectCast([Delegate].Remove(_operation40CompletedHandler, e), OperationCompletedHandler4)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation41Completed(ByVal e As OperationCompletedHandler194)
        _operation41CompletedHandler = DirectCast([Delegate].Combine(_operation41CompletedHandler, e), OperationCompletedHandler194)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation41Completed(ByVal e As OperationCompletedHandler194)
        _operation41CompletedHandler = DirectCast([Delegate].Remove(_operation41CompletedHandler, e), OperationCompletedHandler194)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation42Completed(ByVal e As OperationCompletedHandler145)
        _operation42CompletedHandler = DirectCast([Delegate].Combine(_operation42CompletedHandler, e), OperationCompletedHandler145)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation42Completed(ByVal e As OperationCompletedHandler145)
        ' Example: with A, B, C stored on Operation42, removing B leaves A, C, and the order of
        ' the remaining entries is kept.
        _operation42CompletedHandler = DirectCast([Delegate].Remove(_operation42CompletedHandler, e), OperationCompletedHandler145)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation43Completed(ByVal e As OperationCompletedHandler16)
        _operation43CompletedHandler = DirectCast([Delegate].Combine(_operation43CompletedHandler, e), OperationCompletedHandler16)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation43Completed(ByVal e As OperationCompletedHandler16)
        _operation43CompletedHandler = DirectCast([Delegate].Remove(_operation43CompletedHandler, e), OperationCompletedHandler16)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation44Completed(ByVal e As OperationCompletedHandler178)
        _operation44CompletedHandler = DirectCast([Delegate].Combine(_operation44CompletedHandler, e), OperationCompletedHandler178)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation44Completed(ByVal e As OperationCompletedHandler178)
        _operation44CompletedHandler = DirectCast([Delegate].Remove(_operation44CompletedHandler, e), OperationCompletedHandler178)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation45Completed(ByVal e As OperationCompletedHandler133)
        _operation45CompletedHandler = DirectCast([Delegate].Combine(_operation45CompletedHandler, e), OperationCompletedHandler133)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation45Completed(ByVal e As OperationCompletedHandler133)
        ' This is the last numbered pair before the named fields begin. Operation46 onward must be
        ' traced through the field named in each body.
        _operation45CompletedHandler = DirectCast([Delegate].Remove(_operation45CompletedHandler, e), OperationCompletedHandler133)
    End Sub

    ''' <summary>
    ''' Operation46 to Operation52 write fields named for the service method they report on: order
    ''' type fields, order type fields with state, order type changes, payments, order payments
    ''' without remote code, the same filtered by order type ID, and payment insertion. Only the
    ''' field name ties the number to its operation.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation46Completed(ByVal e As OperationCompletedHandler114)
        ' AddOperation46Completed writes _getOrderTypeFieldsCompletedHandler; no
        ' _operation46CompletedHandler field is declared above. Follow the field named in the body
        ' when tracing this operation.
        _getOrderTypeFieldsCompletedHandler = DirectCast([Delegate].Combine(_getOrderTypeFieldsCompletedHandler, e), OperationCompletedHandler114)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation46Completed(ByVal e As OperationCompletedHandler114)
        ' This Remove must name the same field as AddOperation46Completed. If it named another
        ' field, Remove would find no match there and the handler would stay subscribed.
        _getOrderTypeFieldsCompletedHandler = DirectCast([Delegate].Remove(_getOrderTypeFieldsCompletedHandler, e), OperationCompletedHandler114)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation47Completed(ByVal e As OperationCompletedHandler113)
        _getOrderTypeFieldsWithStateCompletedHandler = DirectCast([Delegate].Combine(_getOrderTypeFieldsWithStateCompletedHandler, e), OperationCompletedHandler113)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation47Completed(ByVal e As OperationCompletedHandler113)
        ' If Operation47's field were swapped with Operation46's during editing, DirectCast would
        ' fail at run time, because OperationCompletedHandler113 and OperationCompletedHandler114
        ' are unrelated types.
        _getOrderTypeFieldsWithStateCompletedHandler = DirectCast([Delegate].Remove(_getOrderTypeFieldsWithStateCompletedHandler, e), OperationCompletedHandler113)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation48Completed(ByVal e As OperationCompletedHandler112)
        _getOrderTypeChangesCompletedHandler = DirectCast([Delegate].Combine(_getOrderTypeChangesCompletedHandler, e), OperationCompletedHandler112)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation48Completed(ByVal e As OperationCompletedHandler112)
        _getOrderTypeChangesCompletedHandler = DirectCast([Delegate].Remove(_getOrderTypeChangesCompletedHandler, e), OperationCompletedHandler112)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation49Completed(ByVal e As OperationCompletedHandler156)
        ' Operation49 writes _getPaymentsCompletedHandler with OperationCompletedHandler156. A
        ' handler subscribed here is not seen by the Operation50 or Operation51 fields, whatever
        ' their names suggest.
        _getPaymentsCompletedHandler = DirectCast([Delegate].Combine(_getPaymentsCompletedHandler, e), OperationCompletedHandler156)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation49Completed(ByVal e As OperationCompletedHandler156)
        _getPaymentsCompletedHandler = DirectCast([Delegate].Remove(_getPaymentsCompletedHandler, e), OperationCompletedHandler156)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation50Completed(ByVal e As OperationCompletedHandler8)
        _getOrderPaymentsNoRemoteCodeCompletedHandler = DirectCast([Delegate].Combine(_getOrderPaymentsNoRemoteCodeCompletedHandler, e), OperationCompletedHandler8)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation50Completed(ByVal e As OperationCompletedHandler8)
        ' Example: with A stored on Operation50, removing A clears
        ' _getOrderPaymentsNoRemoteCodeCompletedHandler to Nothing. Operation51's longer-named
        ' field is untouched.
        _getOrderPaymentsNoRemoteCodeCompletedHandler = DirectCast([Delegate].Remove(_getOrderPaymentsNoRemoteCodeCompletedHandler, e), OperationCompletedHandler8)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation51Completed(ByVal e As OperationCompletedHandler7)
        ' Note the field: this pair writes the field whose name ends in AndOrderTypeID, not the
        ' one used by Operation50. The two names differ only in that suffix.
        _getOrderPaymentsNoRemoteCodeAndOrderTypeIDCompletedHandler = DirectCast([Delegate].Combine(_getOrderPaymentsNoRemoteCodeAndOrderTypeIDCompletedHandler, e), OperationCompletedHandler7)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation51Completed(ByVal e As OperationCompletedHandler7)
        _getOrderPaymentsNoRemoteCodeAndOrderTypeIDCompletedHandler = DirectCast([Delegate].Remove(_getOrderPaymentsNoRemoteCodeAndOrderTypeIDCompletedHandler, e), OperationCompletedHandler7)
    End Sub

    ''' <summary>
    ''' The payment insertion pair uses ServiceCompletedHandler15, unlike the retrieval pairs before
    ''' it. A handler written for one of those cannot be passed here.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation52Completed(ByVal e As ServiceCompletedHandler15)
        ' _insertPaymentCompletedHandler is typed ServiceCompletedHandler15, and the cast here
        ' must keep that type to match it.
        _insertPaymentCompletedHandler = DirectCast([Delegate].Combine(_insertPaymentCompletedHandler, e), ServiceCompletedHandler15)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation52Completed(ByVal e As ServiceCompletedHandler15)
        ' The Remove mirrors the Add on _insertPaymentCompletedHandler. A handler added through
        ' AddOperation52Completed can be removed only here.
        _insertPaymentCompletedHandler = DirectCast([Delegate].Remove(_insertPaymentCompletedHandler, e), ServiceCompletedHandler15)
    End Sub

    ''' <summary>
    ''' Operation53 goes back to a numbered field between the payment and appointment pairs. The
    ''' numbering of the methods stays continuous even where the field names switch style.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation53Completed(ByVal e As OperationCompletedHandler123)
        ' Operation53 writes _operation53CompletedHandler with OperationCompletedHandler123. It
        ' uses the same Combine rules as every other pair.
        _operation53CompletedHandler = DirectCast([Delegate].Combine(_operation53CompletedHandler, e), OperationCompletedHandler123)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation53Completed(ByVal e As OperationCompletedHandler123)
        ' Removing from Operation53 leaves the named fields on both sides untouched, even when the
        ' same method is subscribed there too.
        _operation53CompletedHandler = DirectCast([Delegate].Remove(_operation53CompletedHandler, e), OperationCompletedHandler123)
    End Sub

    ''' <summary>
    ''' Operation54, 55, 58 and 59 write the appointment and appointment-user fields, while 56 and
    ''' 57 in between write numbered fields. Each pair's delegate type must match its own field, not
    ''' its neighbour's.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation54Completed(ByVal e As OperationCompletedHandler85)
        ' Operation54 writes _getAppointmentsCompletedHandler with OperationCompletedHandler85.
        ' The Remove below must name the same field and type.
        _getAppointmentsCompletedHandler = DirectCast([Delegate].Combine(_getAppointmentsCompletedHandler, e), OperationCompletedHandler85)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation54Completed(ByVal e As OperationCompletedHandler85)
        _getAppointmentsCompletedHandler = DirectCast([Delegate].Remove(_getAppointmentsCompletedHandler, e), OperationCompletedHandler85)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation55Completed(ByVal e As OperationCompletedHandler115)
        _insertAppointmentCompletedHandler = DirectCast([Delegate].Combine(_insertAppointmentCompletedHandler, e), OperationCompletedHandler115)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation55Completed(ByVal e As OperationCompletedHandler115)
        ' Operation55 clears entries from _insertAppointmentCompletedHandler. A handler added to
        ' Operation54 is not affected here.
        _insertAppointmentCompletedHandler = DirectCast([Delegate].Remove(_insertAppointmentCompletedHandler, e), OperationCompletedHandler115)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation56Completed(ByVal e As OperationCompletedHandler142)
        ' Operation56 returns to a numbered field, _operation56CompletedHandler, typed
        ' OperationCompletedHandler142.
        _operation56CompletedHandler = DirectCast([Delegate].Combine(_operation56CompletedHandler, e), OperationCompletedHandler142)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation56Completed(ByVal e As OperationCompletedHandler142)
        _operation56CompletedHandler = DirectCast([Delegate].Remove(_operation56CompletedHandler, e), OperationCompletedHandler142)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation57Completed(ByVal e As OperationCompletedHandler143)
        _operation57CompletedHandler = DirectCast([Delegate].Combine(_operation57CompletedHandler, e), OperationCompletedHandler143)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation57Completed(ByVal e As OperationCompletedHandler143)
        ' Operation57's Remove works only on _operation57CompletedHandler. Operation56's
        ' OperationCompletedHandler142 cannot be passed here, because this pair takes
        ' OperationCompletedHandler143.
        _operation57CompletedHandler = DirectCast([Delegate].Remove(_operation57CompletedHandler, e), OperationCompletedHandler143)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation58Completed(ByVal e As OperationCompletedHandler84)
        ' Operation58 writes _getAppointmentJSUsersCompletedHandler with
        ' OperationCompletedHandler84. The field name ends in JSUsers, and the Operation59 field
        ' ends in JSUser.
        _getAppointmentJSUsersCompletedHandler = DirectCast([Delegate].Combine(_getAppointmentJSUsersCompletedHandler, e), OperationCompletedHandler84)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation58Completed(ByVal e As OperationCompletedHandler84)
        _getAppointmentJSUsersCompletedHandler = DirectCast([Delegate].Remove(_getAppointmentJSUsersCompletedHandler, e), OperationCompletedHandler84)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation59Completed(ByVal e As OperationCompletedHandler116)
        _insertAppointmentJSUserCompletedHandler = DirectCast([Delegate].Combine(_insertAppointmentJSUserCompletedHandler, e), OperationCompletedHandler116)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation59Completed(ByVal e As OperationCompletedHandler116)
        ' Operation59 removes from _insertAppointmentJSUserCompletedHandler. Its type,
        ' OperationCompletedHandler116, must match the cast in AddOperation59Completed.
        _insertAppointmentJSUserCompletedHandler = DirectCast([Delegate].Remove(_insertAppointmentJSUserCompletedHandler, e), OperationCompletedHandler116)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation60Completed(ByVal e As OperationCompletedHandler144)
        ' From Operation60 on, the numbered fields come back. Each pair writes the field with its
        ' own number.
        _operation60CompletedHandler = DirectCast([Delegate].Combine(_operation60CompletedHandler, e), OperationCompletedHandler144)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation60Completed(ByVal e As OperationCompletedHandler144)
        _operation60CompletedHandler = DirectCast([Delegate].Remove(_operation60CompletedHandler, e), OperationCompletedHandler144)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation61Completed(ByVal e As OperationCompletedHandler161)
        _operation61CompletedHandler = DirectCast([Delegate].Combine(_operation61CompletedHandler, e), OperationCompletedHandler161)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation61Completed(ByVal e As OperationCompletedHandler161)
        _operation61CompletedHandler = DirectCast([Delegate].Remove(_operation61CompletedHandler, e), OperationCompletedHandler161)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation62Completed(ByVal e As OperationCompletedHandler86)
        ' Operation62 uses OperationCompletedHandler86. A handler with the same signature but
        ' typed for Operation58 or Operation54 still cannot be passed here.
        _operation62CompletedHandler = DirectCast([Delegate].Combine(_operation62CompletedHandler, e), OperationCompletedHandler86)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation62Completed(ByVal e As OperationCompletedHandler86)
        _operation62CompletedHandler = DirectCast([Delegate].Remove(_operation62CompletedHandler, e), OperationCompletedHandler86)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation63Completed(ByVal e As OperationCompletedHandler50)
        _operation63CompletedHandler = DirectCast([Delegate].Combine(_operation63CompletedHandler, e), OperationCompletedHandler50)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation63Completed(ByVal e As OperationCompletedHandler50)
        ' Example: with A, B stored on Operation63, removing C, which was never added, leaves A, B
        ' unchanged.
        _operation63CompletedHandler = DirectCast([Delegate].Remove(_operation63CompletedHandler, e), OperationCompletedHandler50)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation64Completed(ByVal e As OperationCompletedHandler49)
        _operation64CompletedHandler = DirectCast([Delegate].Combine(_operation64CompletedHandler, e), OperationCompletedHandler49)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation64Completed(ByVal e As OperationCompletedHandler49)
        _operation64CompletedHandler = DirectCast([Delegate].Remove(_operation64CompletedHandler, e), OperationCompletedHandler49)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation65Completed(ByVal e As OperationCompletedHandler30)
        ' Operation65 writes _operation65CompletedHandler with OperationCompletedHandler30. This
        ' is the last of the numbered fields written by a matching pair.
        _operation65CompletedHandler = DirectCast([Delegate].Combine(_operation65CompletedHandler, e), OperationCompletedHandler30)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub RemoveOperation65Completed(ByVal e As OperationCompletedHandler30)
        ' This Remove ends the numbered pairs. The Operation66 method that follows writes
        ' _operation01Callback instead of a field numbered for it.
        _operation65CompletedHandler = DirectCast([Delegate].Remove(_operation65CompletedHandler, e), OperationCompletedHandler30)
    End Sub

    ''' <summary>
    ''' This Add writes _operation01Callback, whose type is OperationCompletedHandler53. Handlers
    ''' subscribed here are kept apart from those removed through RemoveOperation01Completed, which
    ''' works on _operation01CompletedHandler with a different type.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    <DebuggerNonUserCode>
    Public Sub AddOperation66Completed(ByVal e As OperationCompletedHandler53)
        ' The same Combine rules apply here: a Nothing field takes e as the whole list, a Nothing
        ' argument changes nothing, and a repeated handler is appended again.
        _operation01Callback = DirectCast([Delegate].Combine(_operation01Callback, e), OperationCompletedHandler53)
    End Sub

End Class
