' Defines the WCF messages for a policy search by policy number, on the PolicySearch base classes.
' The request adds the number, a flag marking it as a legacy number and a flag for result order,
' and it hides the inherited PartialMatch from the editor. Its callbacks omit a blank PolicyNumber
' from the message and keep the field non-null afterwards.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.SearchByPolicyNumber

<DataContract()>
Public Class RequestData
    Inherits PolicySearch.RequestDataBase

    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
    Private m_PolicyNumber As String
    ''' <summary>
    ''' Both flags are omitted when False, so a receiver cannot tell an explicit False from an
    ''' absent member; either one reads as False.
    ''' </summary>
    <DataMember(Name:="IsLegacyPolicyNumber", EmitDefaultValue:=False)>
    Private m_IsLegacyPolicyNumber As Boolean
    <DataMember(Name:="ShowNewestItemsFirst", EmitDefaultValue:=False)>
    Private m_ShowNewestItemsFirst As Boolean

    ''' <summary>
    ''' This is a pass-through override. The attribute only hides PartialMatch from IntelliSense,
    ''' and the value still lives in the base class.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Overrides Property PartialMatch As Boolean
        Get
            Return MyBase.PartialMatch
        End Get
        Set(value As Boolean)
            MyBase.PartialMatch = value
        End Set
    End Property

    Public Property PolicyNumber As String
        Get
            Return m_PolicyNumber
        End Get
        Set(value As String)
            m_PolicyNumber = value
        End Set
    End Property

    Public Property IsLegacyPolicyNumber As Boolean
        Get
            Return m_IsLegacyPolicyNumber
        End Get
        Set(value As Boolean)
            m_IsLegacyPolicyNumber = value
        End Set
    End Property

    Public Property ShowNewestItemsFirst As Boolean
        Get
            Return m_ShowNewestItemsFirst
        End Get
        Set(value As Boolean)
            m_ShowNewestItemsFirst = value
        End Set
    End Property

    ''' <summary>
    ''' A PolicyNumber of "" or " " is set to Nothing so it is not written, and OnSerializedMethod
    ''' turns it into "" right after.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
            m_PolicyNumber = Nothing
        End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_PolicyNumber Is Nothing Then
            m_PolicyNumber = String.Empty
        End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_PolicyNumber Is Nothing Then
            m_PolicyNumber = String.Empty
        End If
    End Sub

End Class

<DataContract()>
<KnownType(GetType(Global.Diamond.Common.Objects.Policy.PolicySearchResult))>
Public Class ResponseData
    Inherits PolicySearch.ResponseDataBase

End Class

<MessageContract(WrapperName:="SearchByPolicyNumber.Request")>
Public Class Request
    Inherits PolicySearch.RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="SearchByPolicyNumber.Response")>
Public Class Response
    Inherits PolicySearch.ResponseBase(Of ResponseData)

End Class

End Namespace
