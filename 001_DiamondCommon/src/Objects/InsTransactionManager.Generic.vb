' Tracks edits to one object by keeping a snapshot copy alongside the live object. Start records a
' mode and takes the snapshot through MakeCopy; Changed compares the snapshot with the live
' object; RollBack refills the live object from the snapshot; Commit discards the snapshot. Being
' in a transaction simply means the snapshot is not Nothing. Start, RollBack and Commit read
' SupportTransaction from the current object, so it must be set first, and they do nothing when it
' returns False.
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Diagnostics

Namespace Objects
    <Serializable()> _
    Public Class InsTransactionManager(Of T As IInsObject)
        Inherits InsTransactionManager
        Implements IInsTransactionManager(Of T)

       ''' <summary>
       ''' Only the current object is excluded from binary serialization; the snapshot and mode
       ''' travel with the manager. The constructor that takes another manager likewise pairs a new
       ''' current object with that manager's snapshot and mode.
       ''' </summary>
       <NonSerialized()> _
       Protected m_CurrentObject As T
       Protected m_CopyOfObject As T
       Protected m_Mode As InsTransactionManager.ModeType = InsTransactionManager.ModeType.Add

       Public Sub New()
       End Sub

       Public Sub New(ByVal currentObject As T)
          Me.CurrentObject = currentObject
       End Sub

       Public Sub New(ByVal currentObject As T, ByVal transactionManager As InsTransactionManager(Of T))
          Me.CurrentObject = currentObject
          Me.CopyOfObject = transactionManager.CopyOfObject
          Me.m_Mode = transactionManager.Mode
       End Sub

       Protected Property CurrentObject() As T
          Get
             Return m_CurrentObject
          End Get
          Set(ByVal value As T)
             Me.m_CurrentObject = value
          End Set
       End Property

       Public ReadOnly Property SupportTransaction() As Boolean
          Get
             Return Me.CurrentObject.SupportTransaction
          End Get
       End Property

        Friend ReadOnly Property Weak_Current() As Interfaces.IInsObject
          Get
             Return Me.Current
          End Get
       End Property

       Public ReadOnly Property Current() As T
          Get
             Return Me.CurrentObject
          End Get
       End Property
       Public ReadOnly Property Original() As T
          Get
             Return Me.CopyOfObject
          End Get
       End Property

       Protected Property CopyOfObject() As T
          Get
             Return Me.m_CopyOfObject
          End Get
          Set(ByVal Value As T)
             Me.m_CopyOfObject = Value
          End Set
       End Property

       Public ReadOnly Property Mode() As InsTransactionManager.ModeType
          Get
             Return Me.m_Mode
          End Get
       End Property

       Public ReadOnly Property IsInTransaction() As Boolean Implements IInsTransactionManager(Of T).IsInTransaction
          Get
             Return Not (Me.CopyOfObject Is Nothing)
          End Get
       End Property

       ''' <summary>
       ''' Returns False outside a transaction, even if the object was modified, because there is no
       ''' snapshot to compare against.
       ''' </summary>
       Public Function Changed() As Boolean Implements IInsTransactionManager(Of T).Changed
          If Not Me.CopyOfObject Is Nothing AndAlso Not Me.CopyOfObject.IsEqualTo(CType(Me.CurrentObject, Interfaces.IInsObject)) Then
             Return True
          Else
             Return False
          End If
       End Function

       Public Sub Start() Implements IInsTransactionManager(Of T).Start
          'Assume add
          Me.Start(InsTransactionManager.ModeType.Add)
       End Sub

       ''' <summary>
       ''' A second Start while a transaction is open is ignored, so the first snapshot and mode are
       ''' kept, and a later RollBack returns to the state at the first Start.
       ''' </summary>
       Public Sub Start(ByVal mode As InsTransactionManager.ModeType) Implements IInsTransactionManager(Of T).Start
          If Me.SupportTransaction Then
             If Not Me.IsInTransaction Then
                Me.m_Mode = mode
                Me.CopyOfObject = Me.CurrentObject.MakeCopy()
             End If
          End If
       End Sub

       Public Sub RollBack() Implements IInsTransactionManager(Of T).RollBack
          If Me.SupportTransaction Then
             If Me.IsInTransaction Then
                ' Fills the existing current object from the snapshot instead of replacing the
                ' reference, so Current still returns the same instance after the rollback.
                Me.CurrentObject.FillKeepDeepMemoryLocation(Me.CopyOfObject, True)
                Me.CopyOfObject = Nothing
             Else
                DebugUtils.Trace("Not in a transaction " & Environment.NewLine & Environment.StackTrace)
             End If
          End If
       End Sub

       ''' <summary>
       ''' Clears the snapshot without checking IsInTransaction, so committing with no open
       ''' transaction has no effect.
       ''' </summary>
       Public Sub Commit() Implements IInsTransactionManager(Of T).Commit
          If Me.SupportTransaction Then
             Me.CopyOfObject = Nothing
          End If
       End Sub

       ''' <summary>
       ''' Returns True for any argument, including Nothing.
       ''' </summary>
       Public Function IsEqualTo(ByVal o As Interfaces.IIsEqualTo) As Boolean Implements Interfaces.IIsEqualTo.IsEqualTo
          Return True
       End Function


    End Class
End Namespace
