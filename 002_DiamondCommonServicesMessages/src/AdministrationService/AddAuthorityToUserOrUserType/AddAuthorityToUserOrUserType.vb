' Defines the service message contracts for adding authority records to a user or user type. The
' request carries a collection of UsersAuthority items plus a Table string, and the response
' returns AmountFlag and Success. Table is normalised around serialization: a blank or whitespace
' value becomes Nothing just before writing, so EmitDefaultValue drops it. After writing, and
' after reading, Nothing is turned back into String.Empty. A freshly constructed RequestData still
' reports Nothing for Table until one of those callbacks has run.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.AddAuthorityToUserOrUserType
''' <summary>
''' Request Contract for AddAuthorityToUserOrUserType
''' </summary>
''' <remarks></remarks>
<DataContract(), KnownType(GetType(Objects.Administration.UsersAuthority))>
Public Class RequestData
	Inherits RequestDataBase
    ''' <summary>
    ''' The wire name matches the property name. A Nothing collection is omitted from the message.
    ''' </summary>
    <DataMember(Name:="AddAuthorityToUserOrUserType", EmitDefaultValue:=False)> Private m_AddAuthorityToUserOrUserType As InsCollection(Of Objects.Administration.UsersAuthority)
    ''' <summary>
    ''' Gets or sets AddAuthorityToUserOrUserType
    ''' </summary>
    ''' <value>InsCollection(Of Objects.Administration.UsersAuthority)</value>
    ''' <returns>InsCollection(Of Objects.Administration.UsersAuthority)</returns>
    ''' <remarks></remarks>
    Public Property AddAuthorityToUserOrUserType As InsCollection(Of Objects.Administration.UsersAuthority)
    Get
        ' Lazy creation means reads never return Nothing, and items added through the getter stay
        ' in the stored instance.
        If (m_AddAuthorityToUserOrUserType Is Nothing) Then m_AddAuthorityToUserOrUserType = New InsCollection(Of Objects.Administration.UsersAuthority)
        Return m_AddAuthorityToUserOrUserType
    End Get
    Set(ByVal value As InsCollection(Of Objects.Administration.UsersAuthority))
        m_AddAuthorityToUserOrUserType = value
    End Set
    End Property
    
    ''' <summary>
    ''' Read and written only through the Table property and the three serialization callbacks
    ''' below.
    ''' </summary>
    <DataMember(Name:="Table", EmitDefaultValue:=False)> Private m_Table As String
    
    ''' <summary>
    ''' Gets or sets Table
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Public Property Table As String
    Get
        Return m_Table
    End Get
    Set(ByVal value As String)
        m_Table = value
    End Set
    End Property
    
    ''' <summary>
    ''' Example: Table set to three spaces passes IsNullOrWhiteSpace and becomes Nothing, so no
    ''' Table element is written. The original whitespace is not restored afterwards.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Table) Then
            m_Table = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Runs after the message has been written, so the local object reads String.Empty rather than
    ''' Nothing. A whitespace value that was cleared before writing comes back as String.Empty.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Table Is Nothing Then
            m_Table = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' A message with no Table element leaves the field Nothing. This turns it into String.Empty,
    ''' so code on the receiving side can use string members without a Nothing check.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Table Is Nothing Then
            m_Table = String.Empty
        End If
    End Sub
End Class

''' <summary>
''' Response Contract for AddAuthorityToUserOrUserType
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase

    ''' <summary>
    ''' Both flags are omitted from the message when False, and missing elements read back as False.
    ''' </summary>
    <DataMember(Name:="AmountFlag", EmitDefaultValue:=False)> Private m_AmountFlag As Boolean
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

    ''' <summary>
    ''' Gets or sets AmountFlag
    ''' </summary>
    ''' <value>Boolean</value>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Property AmountFlag As Boolean
    Get
        Return m_AmountFlag
    End Get
    Set(ByVal value As Boolean)
        m_AmountFlag = value
    End Set
    End Property
    
    ''' <summary>
    ''' Gets or sets Success
    ''' </summary>
    ''' <value>Boolean</value>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Property Success As Boolean
    Get
        Return m_Success
    End Get
    Set(ByVal value As Boolean)
        m_Success = value
    End Set
    End Property
    
End Class

''' <summary>
''' Request Contract for AddAuthorityToUserOrUserType
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="AddAuthorityToUserOrUserType.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for AddAuthorityToUserOrUserType
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="AddAuthorityToUserOrUserType.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
