#Region " Imports "
Imports System.ComponentModel
Imports System.Configuration
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Text
Imports System.Xml
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Utils
Imports Newtonsoft.Json

#End Region

Namespace Objects
    ''' -----------------------------------------------------------------------------
    ''' Project	 : Core
    ''' Class	 : Objects.InsObject
    ''' 
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' InsObject is the base class for business objects.  It provides basic behavior 
    ''' that is expected for such objects.  It provides a copy algorithm as well as 
    ''' the ability to fill another instance of an object of the same type with 
    ''' property values from itself.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(ExtendedProperties))> _
    <KnownType(GetType(InsDateTime))>
    Public Class InsObject : Implements IDisposable, ICloneable, IInsObject, IBindableObject

#Region " Private Members "
        ' Holds the transaction information for this object
        Private m_TransactionManager As InsTransactionManager(Of InsObject)

        ''' <summary>
        ''' EmitDefaultValue is True so that a False IsNew is always written. OnDeserializing sets
        ''' m_IsNew to True before members are read, so an omitted value would bring a saved record
        ''' back as new.
        ''' </summary>
        <DataMember(Name:="IsNew", EmitDefaultValue:=True)>
        Protected m_IsNew As Boolean

        ''' Holds whether this object has been selected by the user.
        <DataMember(Name:="UserSelected", EmitDefaultValue:=True)>
        <JsonIgnore()>
        Protected m_UserSelected As Boolean

        ' Holds the extended properties for this object see notes above the property exposed as ExtendedProperties
        <DataMember(Name:="ExtendedProperties", EmitDefaultValue:=False)>
        Protected m_ExtendedProperties As ExtendedProperties

        Private Const PropertyName_ErrMsg As String = "Property [{0}] does not exist on type [{1}]."

        ' Holds the internal flags of this object
        <IgnoreForIsEqualTo(True)>
        <DataMember(Name:="InternalFlags", EmitDefaultValue:=False)>
        Friend m_Flags As InsObjectFlags

#End Region

#Region " Constructors "
        Public Sub New()
            ' New objects start as new, with IsChanged, ShouldLoad, ShouldSave and
            ' SupportTransaction set. Deserialization applies the same defaults through
            ' OnDeserializing.
            InitializeDefaultValues()
        End Sub
#End Region

#Region " Transaction Management "
        ''' <summary>
        ''' Data persistence of InsObject can be handled on its own or through a Transaction Controller
        ''' which handles Transactions by adding an InsTransactionManager or implementing IInsTransactionManager.
        ''' </summary>
        Public Overridable ReadOnly Property TransactionManager As IInsTransactionManager(Of IInsObject) Implements IInsObject.TransactionManager
            Get
                ' The manager is created on first access. When the current manager's Current is
                ' Nothing, a new manager is built around the old one and replaces it, so
                ' successive reads can return different instances.
                If (m_TransactionManager Is Nothing) Then
                    m_TransactionManager = New InsTransactionManager(Of InsObject)(Me)
                Else
                    If (m_TransactionManager.Current Is Nothing) Then
                        m_TransactionManager = New InsTransactionManager(Of InsObject)(Me, m_TransactionManager)
                    End If
                End If

                Return m_TransactionManager
            End Get
        End Property

        ''' <summary>
        ''' Indicates whether this object supports transactions.
        ''' </summary>
        Public Property SupportTransaction() As Boolean Implements IInsObject.SupportTransaction
            Get
                Return Me(InsObjectFlags.SupportTransaction)
            End Get
            Set(ByVal value As Boolean)
                Me(InsObjectFlags.SupportTransaction) = value
            End Set
        End Property
#End Region

#Region " InsObject Properties "

        '-----  IsNew Property ----------------------------------------------------------------
        ''' <summary>
        ''' Indicates whether this instance xRepresents a new object that has not yet been stored
        ''' to the database.
        ''' </summary>
        ''' <remarks>
        ''' This property should be implemented in a subclass as a record insert/update type 
        ''' indicator for UpdateStoredProcedure to use when saving the object.
        ''' </remarks>
        ''' -------------------------------------------------------------------------------
        Public Overridable ReadOnly Property IsNew() As Boolean Implements IInsObject.IsNew
            Get
                Return m_IsNew
            End Get
        End Property

        '-----  IsUserSelected Property ----------------------------------------------------------------
        ''' <summary>
        ''' Holds whether this object has been selected by the user.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public Property UserSelected() As Boolean
            Get
                Return m_UserSelected
            End Get

            Set(ByVal Value As Boolean)
                m_UserSelected = Value
            End Set
        End Property

        '-----  SetValue ----------------------------------------------------------------
        ''' <summary>
        ''' Allows a tree walking style assignment of values to a bindable property on an 
        ''' IInsObject instance.
        ''' </summary>
        ''' <remarks>
        ''' This is useful for cases where the actual member cannot be easily addressed
        ''' in the UI, this method can be called passing the object, the value string and 
        ''' the new value.  The string accesses the bindable member as Other.Obj.Prop, each
        ''' period yielding a new object by name from its parent.
        ''' </remarks>
        ''' -------------------------------------------------------------------------------
        Function SetValue(ByVal valueStr As String, ByVal newValue As Object) As Boolean Implements IInsObject.SetValue
            Return InsObjectBase.SetValue(DirectCast(Me, IInsObject), valueStr, newValue)
        End Function

        '-----  IsEmpty Property ----------------------------------------------------------------
        ''' <summary>
        ''' Indicates whether this object is empty.  The base implementation always returns False.
        ''' </summary>
        ''' -------------------------------------------------------------------------------
        Public Overridable ReadOnly Property IsEmpty() As Boolean
            Get
                Return False
            End Get
        End Property

        '-----  ExtendedProperties Property (fka AdditionalProperties)-------------------
        ''' <summary>
        ''' Holds a strongly typed collection of Extended Properties (Formerly known as Additional Properties)
        ''' for this InsObject
        ''' </summary>
        ''' <remarks>
        ''' Additional properties are never persisted, and may occasionally be deserialized but are only transient
        ''' </remarks>
        ''' -------------------------------------------------------------------------------
        Public ReadOnly Property ExtendedProperties As ExtendedProperties Implements Interfaces.IInsObject.ExtendedProperties
            Get
                ' The collection is created on first read, so the property never returns Nothing.
                ' Until then the field stays Nothing and, with EmitDefaultValue False, is left out
                ' of serialized output.
                If m_ExtendedProperties Is Nothing Then
                    m_ExtendedProperties = New ExtendedProperties()
                End If
                Return m_ExtendedProperties
            End Get
        End Property


#End Region

#Region " Copy and Fill "
        ''' <summary>
        ''' Creates a copy of this instance of the current type of InsObject 
        ''' using a deep copy implementation
        ''' </summary>
        ''' <returns>The new instance populated with values from this instance</returns>
        Public Overridable Function MakeCopy() As Object Implements IInsObject.MakeCopy
            Dim vCopy As Object = Me
            Return CType(InsObjectBase.MakeCopy(vCopy), InsObject)
        End Function

        Public Function MakeCopy(clearKeysAndSetIsNew As Boolean) As IInsObject Implements IInsObject.MakeCopy
            Return InsObjectBase.MakeCopy(Me, clearKeysAndSetIsNew)
        End Function

        ''' <summary>
        ''' Zeros out the keys of any children and itself as well as setting the IsNew flag 
        ''' to 'true'
        ''' </summary>
        Public Sub ClearKeysAndSetIsNew() Implements IInsObject.ClearKeysAndSetIsNew
            InsObjectBase.ClearKeysAndSetIsNew(Me)
        End Sub

        ''' <summary>
        '''     This method is used to fill an object from a source object.
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' <param name="sourceObject">Source object to copy from</param>
        Public Overridable Sub Fill(ByVal sourceObject As Object, Optional ByVal replaceKeys As Boolean = False) Implements IInsObject.Fill
            InsObjectBase.Fill(Me, sourceObject, replaceKeys)
        End Sub

        Public Overridable Sub FillKeepDeepMemoryLocation(ByVal sourceObject As Object, Optional ByVal replaceKeys As Boolean = False) Implements IInsObject.FillKeepDeepMemoryLocation
            InsObjectBase.FillKeepDeepMemoryLocation(Me, sourceObject, replaceKeys)
        End Sub

        Public Overridable Function CopyObjectByType(ByVal returnType As Type) As Object Implements IInsObject.MakeCopy
            Dim vCopy As Object
            ' Without a returnType this behaves like MakeCopy(). With one, the copy must still be
            ' an InsObject, or CType throws InvalidCastException.
            If returnType Is Nothing Then
                vCopy = Me
                Return CType(InsObjectBase.MakeCopy(vCopy), InsObject)
            Else
                vCopy = Me
                Return CType(InsObjectBase.MakeCopy(vCopy, returnType), InsObject)
            End If
        End Function

        Public Function Clone() As Object Implements ICloneable.Clone
            ' Uses the overridable MakeCopy, so a subclass override also defines Clone.
            Return MakeCopy()
        End Function

#End Region

#Region " Generic Comparison "
        ''' <summary>
        ''' Generically compares all fields in the object to another object of the
        ''' same type and returns true if they are equal, false otherwise.
        ''' </summary>
        ''' <param name="o">Object to compare to</param>
        ''' <returns></returns>
        ''' <remarks>
        ''' This function recursively uses reflection to compare
        ''' all the fields in both objects.  Members implementing IIsEqualTo are compared using that
        ''' method, members inheriting from InsObject are compared using this algorithm.  
        ''' PropertyChanged handlers, Children, transaction managers and ExtendedProperties are
        ''' ignored during member resolution.
        ''' </remarks>
        Protected Function IsEqualToInternal(ByVal o As IInsObject) As Boolean Implements IInsObject.IsEqualTo
            ' DirectCast throws InvalidCastException for an IInsObject that does not derive from
            ' InsObject.
            Return IsEqualTo(DirectCast(o, InsObject))
        End Function
        Public Overridable Function IsEqualTo(ByVal o As InsObject) As Boolean
            If o Is Nothing Then Return False
            ' The comparison starts from this object's runtime type, so fields added by subclasses
            ' are included.
            Return Equals(o, Me.GetType())
        End Function

        ''' <summary>
        ''' Walks the fields declared at one level of the hierarchy, then recurses on t.BaseType
        ''' until InsObject itself has been checked. Fields of o are read through this type's
        ''' FieldInfo, so o must be this type or derive from it, or GetValue throws
        ''' ArgumentException. Shared fields and constants are included, but both sides read the
        ''' same value for them.
        ''' </summary>
        Private Function Equals(ByVal o As Object, ByVal t As Type) As Boolean

            'Compare the fields declared at the current level of the hierarchy.
            Dim FldInfoArr() As FieldInfo = t.GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)

            For Each Fld As FieldInfo In FldInfoArr
                ' Handlers, child definitions, transaction managers, extended properties and the
                ' field named m_LastModifiedDate never take part in the comparison.
                If Fld.FieldType IsNot GetType(PropertyChangedEventHandler) _
                    AndAlso Not Fld.FieldType.IsSubclassOf(GetType(Children)) _
                    AndAlso Not Fld.FieldType.IsSubclassOf(GetType(InsTransactionManager)) _
                    AndAlso Fld.FieldType IsNot GetType(ExtendedProperties) _
                    AndAlso Fld.Name <> "m_LastModifiedDate" Then
                    Dim obj1Val As Object = Fld.GetValue(Me)
                    Dim obj2Val As Object = Fld.GetValue(o)
                    If obj1Val IsNot Nothing Then
                        ' The interface is matched by name. The value decides equality and
                        ' receives obj2Val even when it is Nothing.
                        If obj1Val.GetType.GetInterface("IIsEqualTo") IsNot Nothing Then
                            If CType(obj1Val, IIsEqualTo).IsEqualTo(CType(obj2Val, IIsEqualTo)) Then
                            Else : Return False
                            End If
                        ElseIf GetType(InsObject).IsAssignableFrom(obj1Val.GetType()) Then
                            ' The nested object's own IsEqualTo is used, so subclass overrides
                            ' apply. Nothing on the other side gives False through the check in
                            ' IsEqualTo.
                            If CType(obj1Val, InsObject).IsEqualTo(CType(obj2Val, InsObject)) Then
                            Else : Return False
                            End If
                        ElseIf IsInsCollectionType(obj1Val.GetType) Then
                            ' A Nothing collection on the other side matches only an empty
                            ' collection here.
                            If obj2Val Is Nothing Then
                                If CType(obj1Val, IInsCollection).Count = 0 Then Continue For
                                Return False
                            End If
                            ' obj1Val is typed Object, so this IsEqualTo call is resolved
                            ' late-bound at run time on the collection's own type.
                            If Not obj1Val.IsEqualTo(obj2Val) Then Return False
                        Else
                            If obj1Val.GetType.IsArray Then
                                If obj2Val Is Nothing Then Return False
                                If CType(obj1Val, Array).Length <> CType(obj2Val, Array).Length Then Return False
                                For i As Integer = 0 To CType(obj1Val, Array).Length - 1
                                    ' Elements are compared with Object.Equals, so reference-type
                                    ' elements without an Equals override must be the same
                                    ' instance.
                                    If Not Object.Equals(CType(obj1Val, Array)(i), CType(obj2Val, Array)(i)) Then Return False
                                Next
                            ElseIf IsListType(obj1Val.GetType()) Then
                                If Not AreListsEqual(obj1Val, obj2Val, o.GetType().Name, Fld.Name) Then
                                    Return False
                                End If
                            Else
                                ' Delegate fields are ignored only when both sides hold one. A
                                ' handler on one side and Nothing on the other makes the objects
                                ' unequal, and this includes the HasChanged event's backing field.
                                If TypeOf obj1Val Is [Delegate] AndAlso TypeOf obj2Val Is [Delegate] Then
                                    'Do Nothing...
                                Else
                                    ' Plain values are compared with Object.Equals, and an empty
                                    ' string here matches Nothing there. IgnoreForIsEqualTo is
                                    ' consulted only for these plain values and in the Nothing
                                    ' branch below. It therefore skips a field such as m_Flags,
                                    ' but it has no effect on fields handled by the IIsEqualTo,
                                    ' InsObject, collection, array or list branches.
                                    If Not (IsEmptyString(obj1Val) AndAlso obj2Val Is Nothing) AndAlso Not Object.Equals(obj1Val, obj2Val) AndAlso Not IsIgnoreForIsEqualTo(Fld) Then Return False
                                End If
                            End If
                        End If
                    Else
                        ' With Nothing on this side, a non-null InsObject on the other side is
                        ' asked to compare with Nothing, which the base IsEqualTo answers False.
                        If obj2Val IsNot Nothing AndAlso GetType(InsObject).IsAssignableFrom(obj2Val.GetType()) Then
                            If Not CType(obj2Val, InsObject).IsEqualTo(Nothing) Then Return False
                        Else
                            ' Otherwise Nothing here still matches an empty string, an empty
                            ' InsCollection, an empty IList or an ignored field on the other side.
                            If Not IsEmptyString(obj2Val) Then
                                If Not Object.Equals(obj1Val, obj2Val) Then
                                    If (Not IsInsCollectionType(obj2Val.GetType()) OrElse
                                        CType(obj2Val, IInsCollection).Count <> 0) AndAlso
                                        Not IsEmptyList(obj2Val) AndAlso
                                        Not IsIgnoreForIsEqualTo(Fld) Then
                                        Return False
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            'Recurse to super class, meaning for leaf class, check if it is derived type or not.
            If t.Equals(GetType(InsObject)) Then
                Return True
            Else : Return Equals(o, t.BaseType)
            End If
        End Function

        Private Function IsIgnoreForIsEqualTo(ByVal fld As FieldInfo) As Boolean
            Dim attr As IgnoreForIsEqualToAttribute = CType(Attribute.GetCustomAttribute(fld, GetType(IgnoreForIsEqualToAttribute)), IgnoreForIsEqualToAttribute)
            Return (attr IsNot Nothing AndAlso attr.IgnoreForIsEqualTo)
        End Function

        Private Function IsInsCollectionType(ByVal type As Type) As Boolean
            ' This matches any generic type whose definition is named InsCollection`1. A class
            ' that derives from InsCollection(Of X) without its own type parameter is not generic,
            ' so it falls to the later branches instead.
            Return type.IsGenericType AndAlso type.GetGenericTypeDefinition().Name = "InsCollection`1"
        End Function
        Private Function IsListType(ByVal type As Type) As Boolean
            Return GetType(IList).IsAssignableFrom(type)
        End Function
        Private Function IsEmptyString(ByVal obj As Object) As Boolean
            Return (TypeOf obj Is String AndAlso String.IsNullOrEmpty(CType(obj, String)))
        End Function

        Private Function SafeCount(ByVal list As IList) As Integer
            Return If(list Is Nothing, 0, list.Count)
        End Function

        Private Function IsEmptyList(ByVal obj As Object) As Boolean
            Return obj IsNot Nothing AndAlso IsListType(obj.GetType) AndAlso SafeCount(CType(obj, IList)) = 0
        End Function

        Private Function AreListsEqual(ByVal o1 As IList, ByVal o2 As Object, ByVal typeName As String, ByVal fieldName As String) As Boolean
            ' Nothing counts as zero items, so Nothing and an empty list compare equal. Items are
            ' matched by index, so order matters.
            Dim count As Integer = SafeCount(o1)
            Dim o2List As IList = TryCast(o2, IList)
            If o2 Is Nothing Then
                'second list is Empty..
                If count <> 0 Then Return False
            Else
                If Not IsListType(o2.GetType) Then Return False
                If count <> SafeCount(o2List) Then Return False
                For i As Integer = 0 To count - 1
                    If Not Object.Equals(o1(i), o2List(i)) Then Return False
                Next
            End If
            Return True
        End Function
#End Region

#Region " IDisposable Support "
        ''' <summary>
        ''' disposedValue is an InsObject field and takes part in IsEqualTo, so a disposed object is
        ''' no longer equal to an otherwise identical undisposed one.
        ''' </summary>
        Private disposedValue As Boolean ' To detect redundant calls

        ' This code added by Visual Basic to correctly implement the disposable pattern.
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                End If
            End If
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' Do not change or add Overridable to these methods.
        ' Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

#End Region
#End Region

#Region " StringUtils "
        ''' <summary>
        ''' Parses a string value to its data type value
        ''' </summary>
        ''' <param name="value">The value to parse</param>
        ''' <param name="defaultValue">The default value to parse in case "value" can't be parsed to the data type.
        ''' <example>
        ''' <code>
        '''     'This gets the start index and puts thirteen as the default value
        '''     startIndex = CInt(ParseToValue("13", 13))
        ''' </code>
        ''' </example>
        ''' <remarks>You need to do casting of the result by yourself.</remarks>
        Public Function ParseToValue(ByVal value As String, Optional ByVal defaultValue As Object = Nothing, Optional ByVal niceAutoInc As Boolean = True) As Object Implements IInsObject.ParseToValue
            ' InsObjectBase.ParseToValue takes niceAutoInc before defaultValue, unlike this
            ' method's parameter order.
            Return InsObjectBase.ParseToValue(Me, value, niceAutoInc, defaultValue)
        End Function
#End Region

#Region " XML Data Contract "
        ''' <summary>
        ''' Create a new instance of this object from an xml string
        ''' </summary>
        ''' <param name="xml">String containing valid xml representing this object type.</param>
        Public Overridable Function FromDataContract(ByVal xml As String) As InsObject
            ' Me only supplies the runtime type. The result is a separate instance, and this
            ' object is not changed.
            Return CType(InsObjectBase.FromDataContract(xml, Me.GetType()), InsObject)
        End Function

        Public Shared Function FromDataContract(Of T As InsObject)(ByVal xml As String) As T
            Return InsObjectBase.FromDataContract(Of T)(xml)
        End Function

        ''' <summary>
        ''' Serializes the object to xml.
        ''' </summary>
        ''' <param name="emitDefaultValue">Indicates whether or not to emit default property values.</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overridable Function ToDataContractXML(Optional ByVal emitDefaultValue As Boolean = False) As String
            Return InsObjectBase.ToDataContractXML(Me, emitDefaultValue)
        End Function
#End Region

#Region " JSON Data Contract "
        Public Shared Function FromDataContractJSON(Of T As IInsObject)(ByVal json As String) As T
            Return InsObjectBase.FromDataContractJSON(Of T)(json)
        End Function

        Public Overridable Function ToDataContractJSON() As String
            Return InsObjectBase.ToDataContractJSON(Me)
        End Function

        Public Shared Function CreateFromJSON(Of T As IInsObject)(ByVal json As String) As T
            Return FromDataContractJSON(Of T)(json)
        End Function

        Public Sub FillFromJSON(ByVal json As String) Implements IInsObject.FillFromJSON
            Dim ins = InsObjectBase.FromDataContractJSON(json, Me.GetType())
            ' The JSON is read into a separate object of the same runtime type and then copied
            ' into this instance with replaceKeys True. References to this object stay valid, and
            ' the keys come from the JSON.
            FillKeepDeepMemoryLocation(ins, True)
        End Sub

        Public Function ToJSON() As String Implements IInsObject.ToJSON
            ' This is the same as ToDataContractJSON, so an override of that method also changes
            ' ToJSON.
            Return ToDataContractJSON()
        End Function
#End Region


#Region " Get Property By String Value "       '3/23/2010
        ''' <summary>
        ''' Gets the value of a field for a given member name
        ''' </summary>
        ''' <param name="memberName">Name of field whose value to be returned.</param>
        ''' <returns>Value of the member identified by its name.</returns>
        ''' <remarks></remarks>
        Public Overloads Function GetValue(ByVal memberName As String) As Object
            Dim returnValue As Object = Nothing
            ' The lookup ignores case and covers public and non-public instance members, but
            ' private members declared in a base class are not returned. Methods and events also
            ' match; they return Nothing instead of throwing, because only properties and fields
            ' are read.
            Dim membersInfo() As System.Reflection.MemberInfo = Me.GetType.GetMember(memberName, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase Or BindingFlags.Instance)

            If membersInfo.Length = 0 Then Throw New ArgumentException("No members with the specified name [" & memberName & "] found")

            ' Names that differ only in case count together, so a field "value" and a property
            ' "Value" make the lookup fail, as do overloaded method names.
            If membersInfo.Length > 1 Then Throw New ArgumentException("Found more than 1 member with the specified name [" & memberName & "]")

            Select Case membersInfo(0).MemberType
                Case MemberTypes.Property
                    returnValue = CType(membersInfo(0), PropertyInfo).GetValue(Me, Nothing)
                Case MemberTypes.Field
                    returnValue = CType(membersInfo(0), FieldInfo).GetValue(Me)
            End Select

            Return returnValue
        End Function

#End Region

#Region " File IO "
        ''' <summary>
        ''' Loads an object from an xml data contract object contained in a file.
        ''' </summary>
        ''' <remarks>
        ''' This assumes the name of the file is the same as the type this is being called on.
        ''' </remarks>
        Public Sub LoadFromFile(ByVal fileName As String)
            Dim doc As New XmlDocument
            doc.Load(fileName)
            Me.FillKeepDeepMemoryLocation(Me.FromDataContract(doc.OuterXml), True)
        End Sub

        ''' <summary>
        ''' Loads an object from an xml data contract object contained in a file.
        ''' </summary>
        ''' <remarks>
        ''' This assumes the name of the file is the same as the type this is being called on.
        ''' </remarks>
        Public Shared Function LoadFromFile(Of T As InsObject)(ByVal fileName As String) As T
            Dim doc As New XmlDocument
            ' XmlDocument.Load throws on a missing file or malformed XML. The parsed document is
            ' then passed on as its OuterXml string.
            doc.Load(fileName)
            Return FromDataContract(Of T)(doc.OuterXml)
        End Function

        ''' <summary>
        ''' Dumps this object to the path given as xml.  If an extension is not given .xml is used.
        ''' </summary>
        ''' <param name="fileName">Name of file including full path and file extension (optional)</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub DumpToFile(ByVal fileName As String)
            InsObjectBase.DumpToFile(Me, fileName)
        End Sub

#End Region

#Region " Flags and accessors "

        Public Sub SetIsNewValue(ByVal objectIsNew As Boolean)
            m_IsNew = objectIsNew
        End Sub

        Public Sub SetIsChangedValue(ByVal objectIsChanged As Boolean)
            ' Only the IsChanged bit changes; IsNew and the other flags keep their values.
            m_Flags = If(objectIsChanged, m_Flags Or InsObjectFlags.IsChanged, m_Flags And Not InsObjectFlags.IsChanged)
        End Sub

        Public Sub SetIsNewAndChangedValue(ByVal isNewAndChanged As Boolean)
            ' IsChanged and IsNew are set to the same value in one call.
            m_Flags = If(isNewAndChanged, m_Flags Or InsObjectFlags.IsChanged, m_Flags And Not InsObjectFlags.IsChanged)
            m_IsNew = isNewAndChanged
        End Sub

        Public Sub ClearIsChangedValue() Implements IInsObject.ClearIsChangedValue
            m_Flags = m_Flags And Not InsObjectFlags.IsChanged
        End Sub

        Public Sub ResetFlags()
            ' Clears IsChanged on this object and, through Children, on all child items, then
            ' clears IsNew on this object only. ShouldLoad and ShouldSave are left as they are.
            ResetIsChangedAfterLoadRecursive()
            SetIsNewValue(False)
        End Sub
#End Region

#Region " Children Support "
        ''' <summary>
        ''' Returns an InsCollection of Child objects for use with GetValueAsIInsCollection() or 
        ''' SetValueAsIInsCollection() or an InsObject for use with GetValueAsIInsObject() or 
        ''' SetValueAsIInsObject()
        ''' </summary>
        ''' <remarks>
        ''' This collection can be used to get references to InsObject child contained members
        ''' for use in recursive descent algorithms such as IsEqualTo and MakeCopy
        ''' </remarks>
        Public Overridable ReadOnly Property Children() As Children
            Get
                ' The base returns a new, empty Children on every call, so the recursive reset and
                ' save checks see no children unless a subclass overrides this property.
                Return New Children()
            End Get
        End Property
#End Region

#Region " Serialization Event Handlers "

        ''' <summary>
        ''' This simply sets the fields to their correct values when an object 
        ''' is deserialized.  SOAP objects are deserialized in a way that causes 
        ''' field values that default to being other than default values to be lost.
        ''' </summary>
        ''' <param name="context">The contexts for this deserialization</param>
        ''' <remarks>
        ''' This method is never directly called; it gets called automatically when
        ''' the object gets deserialized.
        ''' </remarks>
        <OnDeserializing()>
        Private Sub OnDeserializing(context As StreamingContext)
            ' DataContract deserialization does not run the constructor, so defaults are set here
            ' before members are read, and any serialized IsNew and InternalFlags then overwrite
            ' them. InternalFlags is written with EmitDefaultValue False, so an object whose flags
            ' were all cleared comes back with IsChanged, ShouldLoad, ShouldSave and
            ' SupportTransaction set.
            InitializeDefaultValues()
        End Sub
#End Region

#Region " Internal Flags Associated Privates "

        ''' <summary>
        ''' Tells you if an object needs to load from the assigned value.
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Friend Property ShouldLoad() As Boolean
            Get
                Return Me(InsObjectFlags.ShouldLoad)
            End Get
            Set(ByVal Value As Boolean)
                Me(InsObjectFlags.ShouldLoad) = Value
            End Set
        End Property

        ''' <summary>
        ''' Tells you if an object needs to save to the field.
        ''' </summary>
        Friend Property ShouldSave() As Boolean
            Get
                Return Me(InsObjectFlags.ShouldSave)
            End Get
            Set(ByVal Value As Boolean)
                Me(InsObjectFlags.ShouldSave) = Value
            End Set
        End Property

        Friend Property ShouldSaveDetermined() As Boolean
            Get
                Return Me(InsObjectFlags.ShouldSaveDetermined)
            End Get
            Set(ByVal Value As Boolean)
                Me(InsObjectFlags.ShouldSaveDetermined) = Value
            End Set
        End Property

#End Region

#Region " Tracking and Flag Support "
        ''' <summary>
        ''' Tracks the changes that have been made to member properties.  Generally child by child.
        ''' </summary>
        ''' <remarks>
        ''' One interesting use for this is like in Less Terms Saving or UpdateViaProperty.
        ''' </remarks>
        Public Event HasChanged As IBindableObject.HasChangedEventHandler Implements IBindableObject.HasChanged

        Public Property IsChanged() As Boolean
            Get
                Return Me(InsObjectFlags.IsChanged)
            End Get
            Protected Set(ByVal value As Boolean)
                Me(InsObjectFlags.IsChanged) = value
            End Set
        End Property

        ''' <summary>
        ''' The dictionary is created on first use without a lock of its own. The shown access
        ''' happens inside the SyncLock in GetPropertyChangedEventArgs.
        ''' </summary>
        Private Shared ReadOnly Property PropertyChangedEventArgsCache() As Dictionary(Of String, PropertyChangedEventArgs)
            Get
                If _PropertyChangedEventArgsCache Is Nothing Then _PropertyChangedEventArgsCache = New Dictionary(Of String, PropertyChangedEventArgs)
                Return _PropertyChangedEventArgsCache
            End Get
        End Property
        Private Shared _PropertyChangedEventArgsCache As Dictionary(Of String, PropertyChangedEventArgs)
        Private Shared _GetPropertyChangedEventArgsCache_Lock As New Object

        Private Sub InitializeDefaultValues()
            'new objects are marked as changed and not as loaded
            m_Flags = InsObjectFlags.IsChanged _
                Or InsObjectFlags.ShouldLoad _
                Or InsObjectFlags.ShouldSave _
                Or InsObjectFlags.SupportTransaction
            m_IsNew = True
        End Sub

        Friend Sub ResetAfterLoad()
            ' Sets ShouldSave and ShouldLoad, clears IsChanged and ShouldSaveDetermined, and keeps
            ' every other bit, SupportTransaction included.
            m_Flags = (m_Flags Or InsObjectFlags.ShouldSave Or InsObjectFlags.ShouldLoad) And Not (InsObjectFlags.IsChanged Or InsObjectFlags.ShouldSaveDetermined)
        End Sub

        Friend Sub ResetAfterSave()
            ' Unlike ResetAfterLoad, ShouldLoad is left as it was.
            m_Flags = (m_Flags Or InsObjectFlags.ShouldSave) And Not (InsObjectFlags.IsChanged Or InsObjectFlags.ShouldSaveDetermined)
        End Sub

        Friend Sub ResetIsChanged()
            m_Flags = m_Flags And Not InsObjectFlags.IsChanged
        End Sub

        Protected Sub SetFieldValue(Of fieldType)(ByRef field As fieldType, ByVal value As fieldType, ByVal propertyName As String, Optional ByVal propertySetsIsChanged As Boolean = True)
            ' Values are compared with Object.Equals, so assigning an equal value leaves both the
            ' field and IsChanged untouched. IsChanged is only ever raised here, never cleared.
            If Not Object.Equals(field, value) Then
                If propertySetsIsChanged Then IsChanged = True
                field = value
            End If
        End Sub

        ''' <summary>
        ''' For setters that store the field themselves: a value that differs from the old one
        ''' raises IsChanged, as SetFieldValue does.
        ''' </summary>
        Protected Sub SetModified(Of T)(ByVal oldValue As T, ByVal newValue As T, ByVal propertyName As String)
            If Not Object.Equals(oldValue, newValue) Then IsChanged = True
        End Sub

        Protected Sub SetFieldValue2(Of FieldType)(ByRef field As FieldType, ByVal value As FieldType, <CallerMemberName> Optional ByVal propertyName As String = Nothing, Optional ByVal propertySetsIsChanged As Boolean = True)
            ' When propertyName is omitted, CallerMemberName fills it with the calling property's
            ' name.
            SetFieldValue(Of FieldType)(field, value, propertyName, propertySetsIsChanged)
        End Sub

        ''' <summary>
        ''' This method removes certain ANSI control characters from a StringBuilder. 
        ''' This method is intended to remove the control characters that would be causing 
        ''' invlaid XML and possibly other issues. Without removing this characters the 
        ''' XML generated would fail validation to its XSD schema.
        ''' </summary>
        ''' <param name="value">String to be processed for control characters to remove</param>
        ''' <returns>String having the control characters removed</returns>
        ''' <remarks>
        ''' This method removes ANSI control codes Char.IsControl will return
        ''' true for the following unicc categories: 
        ''' Cc - control characters - codes 0x00-0x1F and 0x7F-0x9F 
        ''' </remarks>
        Protected Function RemoveControlChar(ByVal value As String) As String
            Dim sb As New StringBuilder
            Dim currentValue As String = SafeValue(value)
            For i As Integer = 0 To currentValue.Length - 1
                Dim c As Char = currentValue(i)
                ' Char.IsControl is also True for tab, carriage return and line feed, so
                ' "a\tb\r\n" comes back as "ab" and line breaks in the text are lost.
                If Not Char.IsControl(c) Then sb.Append(c)
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Verifies that the specified property name is valid for the InsObject instance.
        ''' </summary>
        ''' <param name="obj">The InsObject instance.</param>
        ''' <param name="propertyName">The name of the property.</param>
        ''' <remarks>This method always returns successfully. Subclasses should override
        ''' this method if they either: (1) have defined properties that do not have
        ''' simple getter (getProperty) and setter (setProperty) methods, or (2) have
        ''' defined a Let method (letProperty)</remarks>
        Public Shared Sub VerifyProperty(ByVal obj As IBindableObject, ByVal propertyName As String)
        End Sub

        Public Shared Function GetPropertyChangedEventArgs(ByVal propertyName As String) As PropertyChangedEventArgs
            ' Nothing and "" are rejected before they can reach the dictionary.
            If String.IsNullOrEmpty(propertyName) Then Throw New ArgumentException("propertyName cannot be null or empty.")

            Dim eventArgs As PropertyChangedEventArgs = Nothing
            SyncLock _GetPropertyChangedEventArgsCache_Lock ' multithread support
                ' One instance per property name is shared across all objects and threads. Entries
                ' are never removed, so the cache grows with each distinct name.
                If Not PropertyChangedEventArgsCache.TryGetValue(propertyName, eventArgs) Then
                    eventArgs = New PropertyChangedEventArgs(propertyName)
                    PropertyChangedEventArgsCache.Add(propertyName, eventArgs)
                End If
            End SyncLock
            Return eventArgs
        End Function
        ' PropertyChanged event argument cache to avoid redundant object creation and enhance 
        ' performance both in terms of GC and asymptotic constraints.
#End Region

#Region " Convenience Functions for Internal Flags "


#Region " INSOBJECT KISS Support KISS "

        ''' <summary>
        ''' Gives direct access to the internal InsObjectFlags of this object.
        ''' </summary>
        ''' <remarks>
        ''' This should be backward compatible with what we have already been doing so that we can have some first time utilities that do not rely on
        ''' functionality not yet tested.
        ''' </remarks>
        Friend Property Flags() As InsObjectFlags
            Get
                Return m_Flags
            End Get
            'This setter should be used sparingly
            'This class should be using appropriately named properties to manipulate the flags.
            Set(ByVal Value As InsObjectFlags)
                m_Flags = Value
            End Set
        End Property

#End Region


#Region " Friend Flag Manipulation Shortcuts "

        ''' <summary>
        ''' flag may combine several bits. The getter is True when any of them is set, so
        ''' Me(IsChanged Or ShouldSave) is True with only ShouldSave set, while the setter sets or
        ''' clears all of them together.
        ''' </summary>
        <IndexerName("InsObjectFlags")>
        Default Friend Property Item(ByVal flag As InsObjectFlags) As Boolean
            ' Get
            Get
                Return (m_Flags And flag) <> 0
            End Get

            ' Set
            Set(ByVal Value As Boolean)
                If Value Then
                    m_Flags = m_Flags Or flag
                Else
                    m_Flags = m_Flags And (Not flag)
                End If
            End Set
        End Property

        Friend Sub VerifySingleFlag(ByVal flag As Integer, ByVal callingFunctionName As String)

        End Sub

#End Region

#Region " REFACTOR "

        ''' <summary>
        ''' Resets the IsChanged flag of each item in the collection and of their children.
        ''' </summary>
        ''' <param name="items">Collection to be reset</param>
        ''' <remarks></remarks>
        Public Shared Sub ResetIsChangedAfterLoadCollectionRecursive(Of T As InsObject)(ByVal items As InsCollection(Of T))
            ' items must not be Nothing. Each item also resets its own children.
            For Each item As InsObject In items
                item.ResetIsChangedAfterLoadRecursive()
            Next item
        End Sub

        ''' <summary>
        ''' If a -1 value was set upon loading from file or database, this ensures that this flag
        ''' is no longer flagged as 'ShouldInsert' = true.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub ResetIsChangedAfterLoadRecursive() Implements IInsObject.ResetIsChangedAfterLoadRecursive
            SetIsChangedValue(False)
            ' This object's flag is cleared before its children's.
            ResetChildrenResetIsChangeAfterLoadRecursive(Me)
        End Sub

        ''' <summary>
        ''' If a -1 value was set upon loading from file or database, this ensures that this flag
        ''' is no longer flagged as 'ShouldInsert' = true.
        ''' </summary>
        ''' <remarks></remarks>
        Protected Sub ResetChildrenResetIsChangeAfterLoadRecursive(ByVal item As InsObject)
            ' Every child definition is read as a collection, and a Nothing or empty result is
            ' skipped. The Using block disposes what GetValueAsIInsCollection returned once its
            ' items have been visited.
            For Each childDef As Child In item.Children
                Using childItems = childDef.GetValueAsIInsCollection(item)
                    If childItems IsNot Nothing AndAlso childItems.Count > 0 Then
                        For Each subItem As InsObject In childItems
                            subItem.ResetIsChangedAfterLoadRecursive()
                        Next subItem
                    Else
                        'This object is not loaded... we may have to do something here
                    End If
                End Using
            Next childDef
        End Sub

        ''' <summary>
        ''' In some cases we need a method to know if an InsCollection should
        ''' be saved.  That is encapsulated in 
        ''' Me.ShouldSave OrElse Me.Item(InsObjectFlags.ShouldSaveDetermined)
        ''' </summary>
        ''' <param name="items">Collection to be reset</param>
        ''' <returns>Boolean tells us if we should save</returns>
        ''' <remarks></remarks>
        Public Shared Function ShouldSaveCollectionRecursive(Of T As InsObject)(ByVal items As InsCollection(Of T)) As Boolean
            Dim returnValue As Boolean = False
            ' Stops at the first item that needs saving, and an empty collection gives False.
            For Each item As T In items
                If item.ShouldSaveRecursive Then
                    returnValue = True
                    Exit For
                End If
            Next
            Return returnValue
        End Function

        ''' <summary>
        ''' In some cases we need a method to know if an object should
        ''' be saved.  That is encapsulated in 
        ''' Me.ShouldSave OrElse Me.Item(InsObjectFlags.ShouldSaveDetermined)
        ''' </summary>
        ''' <remarks>Boolean tells us if we should save</remarks>
        Public Function ShouldSaveRecursive() As Boolean Implements IInsObject.ShouldSaveRecursive
            Dim returnValue As Boolean = False
            ' Only IsChanged decides here, not the ShouldSave flag. Collection children are
            ' checked recursively, item by item.
            returnValue = IsChanged
            If Not returnValue Then
                For Each childDef As Child In Children
                    If childDef IsNot Nothing Then
                        If childDef.IsCollectionType Then
                            Using items As IInsCollection = childDef.GetValueAsIInsCollection(Me)
                                If items IsNot Nothing Then
                                    For Each item As IInsObject In items
                                        If item IsNot Nothing Then
                                            Dim itemShouldSave As Boolean = item.ShouldSaveRecursive()
                                            If itemShouldSave Then
                                                returnValue = True
                                                Exit For
                                            End If
                                        End If
                                    Next
                                End If
                            End Using
                        Else
                            ' A single child object is judged only by its own IsChanged, without
                            ' descending into its children.
                            Dim childObject As InsObject = CType(childDef.GetValue(Me), InsObject)
                            If childObject IsNot Nothing AndAlso childObject.IsChanged Then
                                returnValue = True
                                Exit For
                            End If
                        End If
                    End If
                Next
            End If
            Return returnValue
        End Function

#End Region

#End Region

    End Class
End Namespace
