Imports System.Collections.Generic
Imports System.Runtime.Serialization

Namespace Objects.UnderlyingPolicy
    ''' <summary>
    ''' Report mapping of PolicyTypeId to ParentLobCategoryId. Can be a one-to-many mapping.
    ''' </summary>
    <Serializable(), _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PolicyTypeLobCategoryMapping : Inherits InsObject

#Region " Data Elements "

        ''' <summary>
        ''' There is no parameterless constructor. DataContractSerializer does not need one, because
        ''' it creates the instance without running a constructor.
        ''' </summary>
        <DataMember(Name:="LOBCategoryIds", EmitDefaultValue:=False)> _
        Protected m_LOBCategoryIds As List(Of Enums.LobCategory)

        <DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False)> _
        Protected m_PolicyTypeId As Integer

        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As InsDateTime

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Constructor with parameters passed.
        ''' </summary>
        ''' <param name="policyTypeId">PolicyTypeId to be mapped</param>
        ''' <param name="lobCategoryIds">array of LobCategoryIds</param>
        Public Sub New(ByVal policyTypeId As Integer, ByVal ParamArray lobCategoryIds() As Enums.LobCategory)
            ' A mapping must name at least one category. Calling New(5) with no categories gives
            ' ParamArray an empty array and throws here.
            If lobCategoryIds Is Nothing OrElse lobCategoryIds.Length = 0 Then
                Throw New ArgumentException("lobCategoryIds must be specified in the PolicyTypeLobCategoryMapping constructor.")
            End If

            ' The constructor leaves EffectiveDate unset, so it keeps its default until assigned.
            Me.PolicyTypeId = policyTypeId
            ' Copies the array into a new list, so later changes to the caller's array do not
            ' reach this mapping. Duplicate categories are kept as given.
            Me.LOBCategoryIds = New List(Of Enums.LobCategory)(lobCategoryIds)
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' List of LobCategoryIds
        ''' </summary>
        Public Property LOBCategoryIds() As List(Of Enums.LobCategory)
            Get
                Return m_LOBCategoryIds
            End Get
            Set(ByVal Value As List(Of Enums.LobCategory))
                SetFieldValue(m_LOBCategoryIds, Value, "LOBCategoryIds", True)
            End Set
        End Property

        ''' <summary>
        ''' PolicyTypeId for this mapping
        ''' </summary>
        Public Property PolicyTypeId() As Integer
            Get
                Return m_PolicyTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyTypeId, Value, "PolicyTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' EffectiveDate for this mapping
        ''' </summary>
        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_EffectiveDate, Value, "EffectiveDate", True)
            End Set
        End Property

#End Region

#Region " Serialization Routines "

        ''' <summary>
        ''' Engaged when this object is being serialized.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' An empty date is written in its nothing state. OnSerialized and OnDeserialized
            ' switch it back to empty, so code using the object only ever sees empty.
            If m_EffectiveDate.IsEmpty Then
                m_EffectiveDate.SetToNothing()
            End If
        End Sub


        ''' <summary>
        ''' Engaged when this object is done being serialized.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_EffectiveDate.IsNothing) Then
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Engaged when this object is being deserialized.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_EffectiveDate.IsNothing) Then
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class
End Namespace
