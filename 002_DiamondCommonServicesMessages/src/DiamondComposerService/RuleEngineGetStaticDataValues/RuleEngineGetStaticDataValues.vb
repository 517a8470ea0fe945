' Carries a static data lookup for the rule engine. RequestData holds identifiers, dates and
' filter values, ResponseData returns a list of FieldDataHierarchyEnum items, and Request and
' Response wrap them in named WCF message contracts. RequestData keeps one rule for its eight
' string members across a round trip: blank strings leave the wire as absent members, and on both
' the sending and the receiving side they end up as String.Empty, never Nothing. The serializer
' calls OnSerializing before writing and OnSerialized after writing, while OnDeserialized runs on
' the receiving copy.
Imports Ralrolor.RuleEngine.Common

Namespace DiamondComposerService.RuleEngineGetStaticDataValues

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' Every member uses EmitDefaultValue False, so a value equal to its type's default (0,
        ''' Nothing, or Date.MinValue for the dates) is left out of the message, and the receiver
        ''' sees that same default.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Private m_CustomerId As Int16

        ''' <summary>
        ''' PropertyName, StaticDataName, ComposerSchemaName and TableName are sent only when they
        ''' hold non-blank text, because OnSerializing clears blank values first.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PropertyName", EmitDefaultValue:=False)> _
        Private m_PropertyName As String

        <System.Runtime.Serialization.DataMember(Name:="StaticDataName", EmitDefaultValue:=False)> _
        Private m_StaticDataName As String

        <System.Runtime.Serialization.DataMember(Name:="StaticDataType", EmitDefaultValue:=False)> _
        Private m_StaticDataType As Int32

        <System.Runtime.Serialization.DataMember(Name:="ComposerSchemaName", EmitDefaultValue:=False)> _
        Private m_ComposerSchemaName As String

        <System.Runtime.Serialization.DataMember(Name:="TableName", EmitDefaultValue:=False)> _
        Private m_TableName As String

        ''' <summary>
        ''' VersionId, CompanyId, StateId and LOBId start at 0 and are therefore not sent until they
        ''' are given a nonzero value.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Int32

        <System.Runtime.Serialization.DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Private m_CompanyId As Int32

        <System.Runtime.Serialization.DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Private m_StateId As Int32

        <System.Runtime.Serialization.DataMember(Name:="LOBId", EmitDefaultValue:=False)> _
        Private m_LOBId As Int32

        ''' <summary>
        ''' The -1 start value is not the Int32 default, so it is always written, and only an
        ''' explicit 0 is omitted. A message that lacks this member deserializes to 0, not -1,
        ''' because the serializer does not run field initializers.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> _
        Private m_TargetProductTypeVersionId As Int32 = -1

        ''' <summary>
        ''' The same -1 rule holds for this Int16: -1 is sent, 0 is dropped, and a missing member
        ''' reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DispositionId", EmitDefaultValue:=False)> _
        Private m_DispositionId As Int16 = -1

        <System.Runtime.Serialization.DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> _
        Private m_RevisionNum As Int32 = -1

        ''' <summary>
        ''' The system disposition and revision pair repeats the -1 start values of the pair above
        ''' and follows the same send and omit rules.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SystemDispositionId", EmitDefaultValue:=False)> _
        Private m_SystemDispositionId As Int16 = -1

        <System.Runtime.Serialization.DataMember(Name:="SystemRevisionNum", EmitDefaultValue:=False)> _
        Private m_SystemRevisionNum As Int32 = -1

        ''' <summary>
        ''' LoadFromLocationTypeId and UsersId have no start value, so they are sent only once they
        ''' are set to a nonzero number.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="LoadFromLocationTypeId", EmitDefaultValue:=False)> _
        Private m_LoadFromLocationTypeId As Int32

        <System.Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Int32

        ''' <summary>
        ''' Date.MinValue is the default here, so an unset date is not sent. The serialization hooks
        ''' do not touch the dates.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Private m_EffectiveDate As Date

        <System.Runtime.Serialization.DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
        Private m_ExpirationDate As Date

        ''' <summary>
        ''' These four filter strings follow the same blank-handling rule as the four strings above.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FilterPropertyName", EmitDefaultValue:=False)> _
        Private m_FilterPropertyName As String

        <System.Runtime.Serialization.DataMember(Name:="FilterStaticDataName", EmitDefaultValue:=False)> _
        Private m_FilterStaticDataName As String

        <System.Runtime.Serialization.DataMember(Name:="FilterPropertyValue", EmitDefaultValue:=False)> _
        Private m_FilterPropertyValue As String

        <System.Runtime.Serialization.DataMember(Name:="FilterField", EmitDefaultValue:=False)> _
        Private m_FilterField As String


        Public Property CustomerId() As Int16
            Get
                Return Me.m_CustomerId
            End Get
            Set(ByVal value As Int16)
                Me.m_CustomerId = value
            End Set
        End Property

        Public Property PropertyName() As String
            Get
                Return Me.m_PropertyName
            End Get
            Set(ByVal value As String)
                Me.m_PropertyName = value
            End Set
        End Property

        Public Property StaticDataName() As String
            Get
                Return Me.m_StaticDataName
            End Get
            Set(ByVal value As String)
                Me.m_StaticDataName = value
            End Set
        End Property

        Public Property StaticDataType() As Int32
            Get
                Return Me.m_StaticDataType
            End Get
            Set(ByVal value As Int32)
                Me.m_StaticDataType = value
            End Set
        End Property

        Public Property ComposerSchemaName() As String
            Get
                Return Me.m_ComposerSchemaName
            End Get
            Set(ByVal value As String)
                Me.m_ComposerSchemaName = value
            End Set
        End Property

        Public Property TableName() As String
            Get
                Return Me.m_TableName
            End Get
            Set(ByVal value As String)
                Me.m_TableName = value
            End Set
        End Property

        Public Property VersionId() As Int32
            Get
                Return Me.m_VersionId
            End Get
            Set(ByVal value As Int32)
                Me.m_VersionId = value
            End Set
        End Property

        Public Property CompanyId() As Int32
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal value As Int32)
                Me.m_CompanyId = value
            End Set
        End Property

        Public Property StateId() As Int32
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal value As Int32)
                Me.m_StateId = value
            End Set
        End Property

        Public Property LOBId() As Int32
            Get
                Return Me.m_LOBId
            End Get
            Set(ByVal value As Int32)
                Me.m_LOBId = value
            End Set
        End Property

        Public Property TargetProductTypeVersionId() As Int32
            Get
                Return Me.m_TargetProductTypeVersionId
            End Get
            Set(ByVal value As Int32)
                Me.m_TargetProductTypeVersionId = value
            End Set
        End Property

        Public Property DispositionId() As Int16
            Get
                Return Me.m_DispositionId
            End Get
            Set(ByVal value As Int16)
                Me.m_DispositionId = value
            End Set
        End Property

        Public Property RevisionNum() As Int32
            Get
                Return Me.m_RevisionNum
            End Get
            Set(ByVal value As Int32)
                Me.m_RevisionNum = value
            End Set
        End Property

        Public Property SystemDispositionId() As Int16
            Get
                Return Me.m_SystemDispositionId
            End Get
            Set(ByVal value As Int16)
                Me.m_SystemDispositionId = value
            End Set
        End Property

        Public Property SystemRevisionNum() As Int32
            Get
                Return Me.m_SystemRevisionNum
            End Get
            Set(ByVal value As Int32)
                Me.m_SystemRevisionNum = value
            End Set
        End Property

        Public Property EffectiveDate() As Date
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(ByVal value As Date)
                Me.m_EffectiveDate = value
            End Set
        End Property

        Public Property LoadFromLocationTypeId() As Int32
            Get
                Return Me.m_LoadFromLocationTypeId
            End Get
            Set(ByVal value As Int32)
                Me.m_LoadFromLocationTypeId = value
            End Set
        End Property

        Public Property UsersId() As Int32
            Get
                Return Me.m_UsersId
            End Get
            Set(ByVal value As Int32)
                Me.m_UsersId = value
            End Set
        End Property

        Public Property ExpirationDate() As Date
            Get
                Return Me.m_ExpirationDate
            End Get
            Set(ByVal value As Date)
                Me.m_ExpirationDate = value
            End Set
        End Property

        Public Property FilterPropertyName() As String
            Get
                Return Me.m_FilterPropertyName
            End Get
            Set(ByVal value As String)
                Me.m_FilterPropertyName = value
            End Set
        End Property

        Public Property FilterStaticDataName() As String
            Get
                Return Me.m_FilterStaticDataName
            End Get
            Set(ByVal value As String)
                Me.m_FilterStaticDataName = value
            End Set
        End Property

        Public Property FilterPropertyValue() As String
            Get
                Return Me.m_FilterPropertyValue
            End Get
            Set(ByVal value As String)
                Me.m_FilterPropertyValue = value
            End Set
        End Property

        Public Property FilterField() As String
            Get
                Return Me.m_FilterField
            End Get
            Set(ByVal value As String)
                Me.m_FilterField = value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the instance is written. Turning null, empty and whitespace-only
        ''' strings into Nothing lets EmitDefaultValue False drop them. For example, a PropertyName
        ''' of "   " is not sent at all, instead of being sent as spaces. This changes the sender's
        ''' own fields, and OnSerialized puts them back.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' IsNullOrWhiteSpace also matches Nothing and String.Empty, so all three blank forms
            ' take the same path.
            If String.IsNullOrWhiteSpace(Me.m_PropertyName) = True Then
                Me.m_PropertyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_StaticDataName) = True Then
                Me.m_StaticDataName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ComposerSchemaName) = True Then
                Me.m_ComposerSchemaName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_TableName) = True Then
                Me.m_TableName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_FilterPropertyName) = True Then
                Me.m_FilterPropertyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_FilterStaticDataName) = True Then
                Me.m_FilterStaticDataName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_FilterPropertyValue) = True Then
                Me.m_FilterPropertyValue = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_FilterField) = True Then
                Me.m_FilterField = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns every Nothing left by OnSerializing into String.Empty, so
        ''' the caller's object does not keep Nothing in these fields. A value of "   " therefore
        ''' comes back to the caller as String.Empty rather than as its original spaces. A value
        ''' that was Nothing before serializing also comes back as String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Only Nothing is replaced; non-blank text stays as it was.
            If Me.m_PropertyName Is Nothing Then
                Me.m_PropertyName = String.Empty
            End If

            If Me.m_StaticDataName Is Nothing Then
                Me.m_StaticDataName = String.Empty
            End If

            If Me.m_ComposerSchemaName Is Nothing Then
                Me.m_ComposerSchemaName = String.Empty
            End If

            If Me.m_TableName Is Nothing Then
                Me.m_TableName = String.Empty
            End If

            If Me.m_FilterPropertyName Is Nothing Then
                Me.m_FilterPropertyName = String.Empty
            End If

            If Me.m_FilterStaticDataName Is Nothing Then
                Me.m_FilterStaticDataName = String.Empty
            End If

            If Me.m_FilterPropertyValue Is Nothing Then
                Me.m_FilterPropertyValue = String.Empty
            End If

            If Me.m_FilterField Is Nothing Then
                Me.m_FilterField = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Runs on the receiving copy after all members are read. Members that were omitted arrive
        ''' as Nothing, and this hook turns each of them into String.Empty, so right after
        ''' deserialization none of these eight fields is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A new string member added to the class needs a matching check in all three hooks, or
            ' it will not share the rule that these fields are never Nothing after a round trip.
            If Me.m_PropertyName Is Nothing Then
                Me.m_PropertyName = String.Empty
            End If

            If Me.m_StaticDataName Is Nothing Then
                Me.m_StaticDataName = String.Empty
            End If

            If Me.m_ComposerSchemaName Is Nothing Then
                Me.m_ComposerSchemaName = String.Empty
            End If

            If Me.m_TableName Is Nothing Then
                Me.m_TableName = String.Empty
            End If

            If Me.m_FilterPropertyName Is Nothing Then
                Me.m_FilterPropertyName = String.Empty
            End If

            If Me.m_FilterStaticDataName Is Nothing Then
                Me.m_FilterStaticDataName = String.Empty
            End If

            If Me.m_FilterPropertyValue Is Nothing Then
                Me.m_FilterPropertyValue = String.Empty
            End If

            If Me.m_FilterField Is Nothing Then
                Me.m_FilterField = String.Empty
            End If
        End Sub

    End Class

    ''' <summary>
    ''' KnownType registers FieldDataHierarchyEnum with the serializer for the items of the list
    ''' below.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(FieldDataHierarchyEnum))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' A Nothing list is left out of the message and reads back as Nothing, while an empty list
        ''' is sent and reads back empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FieldDataHierarchyEnums", EmitDefaultValue:=False)> _
        Private m_FieldDataHierarchyEnums As List(Of FieldDataHierarchyEnum)

        Public Property FieldDataHierarchyEnums() As List(Of FieldDataHierarchyEnum)
            Get
                Return Me.m_FieldDataHierarchyEnums
            End Get
            Set(ByVal value As List(Of FieldDataHierarchyEnum))
                Me.m_FieldDataHierarchyEnums = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the message body, here named after the operation.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineGetStaticDataValues.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineGetStaticDataValues.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
