' Provides the completion-callback delegates and their event argument classes for asynchronous web
' service calls, one pair per service operation. Each argument object is built from a positional
' Object array holding the call's return value and output values, plus any exception, a
' cancellation flag and the caller's user state; the last three go to the AsyncCompletedEventArgs
' base class. Every typed property first calls RaiseExceptionIfNecessary, so reading a result
' after a failed or cancelled call throws instead of returning stale or missing data. The slot
' layout is fixed per operation: the Boolean result is at index 0 in every class, and the error
' message text is at the last index.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace IxveLix
    
    ''' <summary>
    ''' Signature that subscribers attach to the matching completed event; the sender is the object
    ''' raising it and e carries the outcome of one GetListClaimCOL call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetListClaimCOLCompletedEventHandler(ByVal sender As Object, ByVal e As GetListClaimCOLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListClaimCOLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot order the getters depend on: index 0 is the Boolean result, index 1 the DataSet,
        ''' index 2 the error message. Whoever builds the array must keep this order, or the casts
        ''' below fail or return the wrong value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can construct these arguments. The exception,
        ''' cancelled flag and user state are handed to the base class, which exposes them as Error,
        ''' Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Arrays are reference types, so the array is kept as given rather than copied, and
            ' later writes to it by its creator show through the properties.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled; a handler can test Error and
                ' Cancelled first to inspect the outcome without catching.
                Me.RaiseExceptionIfNecessary
                ' CType converts rather than only unboxing, so a Nothing element yields False. A
                ' Nothing array gives a NullReferenceException, and an array shorter than one
                ' element gives an IndexOutOfRangeException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Dataset() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element comes back as Nothing. An element of any other type raises
                ' InvalidCastException, since DataSet has no conversion from unrelated types.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Worked example: built from the array {True, ds, msg}, this returns msg, while
                ' Result returns True and Dataset returns ds.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetListClaimRepairShopCompletedEventHandler(ByVal sender As Object, ByVal e As GetListClaimRepairShopCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListClaimRepairShopCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same three-slot layout as the other list lookups: Boolean, DataSet, error message.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Passes the failure and cancellation state to the base class before storing results, so
        ''' RaiseExceptionIfNecessary can see them when any getter runs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Every getter repeats this check before indexing, so no property here can hand
                ' out data from a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Dataset() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored DataSet instance itself, so callers that modify its tables
                ' change what later reads of this property see.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The message is read from slot 2 even when Result is True; its meaning on success
                ' is decided by the code that filled the array.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetListClaimSupplierCompletedEventHandler(ByVal sender As Object, ByVal e As GetListClaimSupplierCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListClaimSupplierCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds Boolean result, DataSet and error message at indexes 0, 1 and 2.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array without checking its length; a short array only shows up as an
        ''' exception when a getter reads a missing slot.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' When Error is set the exception is thrown on every property read, not just the
                ' first one, because the base state never changes.
                Me.RaiseExceptionIfNecessary
                ' A boxed non-Boolean such as the string "True" is converted by CType rather than
                ' rejected; text that cannot be parsed as a Boolean raises InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Dataset() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' The getter does not check for Nothing, so a caller must test the returned
                ' DataSet before reading its tables.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetListClaimLocationCompletedEventHandler(ByVal sender As Object, ByVal e As GetListClaimLocationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListClaimLocationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same Boolean, DataSet and error-message slots as the other list lookups in this file.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The user state passed here is returned unchanged by UserState, letting a handler tell
        ''' apart several outstanding calls.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Cancelled is checked by the base helper after Error, so a call that both failed
                ' and was cancelled reports the failure.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Dataset() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads slot 1; the DataSet in slot 1 is only meaningful once the exception check
                ' above has passed.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetListClaimInspectorCompletedEventHandler(ByVal sender As Object, ByVal e As GetListClaimInspectorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListClaimInspectorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three slots in the usual order: Boolean, DataSet, error message.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Casting happens on each read; nothing is cached, so each access repeats both the
                ' check and the conversion.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Dataset() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns whatever sits in slot 1; a mismatch between what the array holds and
                ' this cast surfaces as an InvalidCastException here.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 2 holds the message; a Nothing element returns Nothing rather than
                ' throwing.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetClaimDataSetFormatCompletedEventHandler(ByVal sender As Object, ByVal e As GetClaimDataSetFormatCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetClaimDataSetFormatCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Five slots: 0 Boolean result, 1 header DataSet, 2 job-detail DataSet, 3 part-detail
        ''' DataSet, 4 error message.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The Boolean stays at slot 0 here too, so code that reads only Result works the
                ' same across all these classes.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property DataHeader() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Header data from slot 1, the first of three separate DataSets rather than one
                ' set with several tables.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property DataDetailJob() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Job-detail data from slot 2; with the array {True, h, j, p, m} this returns j.
                Return CType(Me.results(2),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property DataDetailPart() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Part-detail data from slot 3; in the same example this returns p.
                Return CType(Me.results(3),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The message sits at index 4 because three DataSets come before it; with fewer
                ' than five elements this getter throws IndexOutOfRangeException.
                Return CType(Me.results(4),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ValidateClaimDataCompletedEventHandler(ByVal sender As Object, ByVal e As ValidateClaimDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ValidateClaimDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three slots, but slot 1 holds an Object array of output values rather than a DataSet.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Same Boolean cast as elsewhere; a Nothing element reads as False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property OutParam() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                ' Array covariance lets a String() or other reference-type array pass as Object(),
                ' but an Integer() or other value-type array raises InvalidCastException. The
                ' stored array itself is returned, so writes to its elements are seen by every
                ' other reader.
                Return CType(Me.results(1),Object())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Message at slot 2, right after the output array.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateClaimDataCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateClaimDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateClaimDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same Boolean, Object array and error-message layout as
        ''' ValidateClaimDataCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws before casting when the call failed, so a False result here always comes
                ' from the data and not from a missing reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property OutParam() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                ' Each element's meaning in the output array is set by whoever filled it; this
                ' getter only checks that slot 1 is an Object array.
                Return CType(Me.results(1),Object())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetClaimCNOCompletedEventHandler(ByVal sender As Object, ByVal e As GetClaimCNOCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetClaimCNOCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boolean result, an Object array of output values, and the error message, at indexes 0, 1
        ''' and 2.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The exception check above runs first, so this cast only sees data from a call
                ' that finished normally.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property OutParam() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element returns Nothing; callers reading elements of the array must
                ' test for that first.
                Return CType(Me.results(1),Object())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub DropDeductibleCompletedEventHandler(ByVal sender As Object, ByVal e As DropDeductibleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DropDeductibleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only two slots: Boolean result, then the error message; this operation returns no data
        ''' value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads slot 0 as for the other operations.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 here, not 2, since no data slot lies between result and message; with
                ' the array {False, msg} this returns msg.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetListDeductibleCompletedEventHandler(ByVal sender As Object, ByVal e As GetListDeductibleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListDeductibleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boolean, DataSet and error message at indexes 0, 1 and 2.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast runs after the exception check, so a failed call never reaches the
                ' array.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Dataset() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1 is returned as the DataSet with no copy made.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetAssetDataSetFormatCompletedEventHandler(ByVal sender As Object, ByVal e As GetAssetDataSetFormatCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAssetDataSetFormatCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same three-slot layout, with the data property named DataSet instead of Dataset.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element in slot 0 converts to False rather than throwing.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property DataSet() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads slot 1 as a DataSet after the exception check.
                Return CType(Me.results(1),System.Data.DataSet)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub UpdateAssetDataCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAssetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateAssetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boolean result, output Object array and error message, like the claim update arguments.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws through the base helper before any slot is read.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property OutParam() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                ' A value-type array in slot 1 would fail this cast, as described for
                ' ValidateClaimDataCompletedEventArgs.
                Return CType(Me.results(1),Object())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub RegisterAssetDataCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterAssetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterAssetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same three-slot layout as UpdateAssetDataCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads the Boolean from slot 0 only after the error and cancellation checks.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property OutParam() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the output array by reference, so any change to its elements is shared
                ' with other readers.
                Return CType(Me.results(1),Object())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ErrMsg() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The message is always at the last slot, index 2 here, as in every class in this
                ' file.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
End Namespace
