' Defines the search-by-loan-number request and response on top of the PolicySearch base classes.
' RequestData adds the loan number and a ShowNewestItemsFirst flag. Its serialization callbacks
' leave blank loan numbers out of the message while keeping the field from being Nothing on either
' side. ResponseData adds nothing beyond its base and only names PolicySearchResult as a known
' type.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects.Policy

Namespace PolicyService.SearchByLoanNumber

#Region " Message Data "

#Region " RequestData "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrieve a search by loan number
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <DataContract()>
    Public Class RequestData
        Inherits PolicySearch.RequestDataBase

#Region " Fields "
        ''' <summary>
        ''' Blank values are turned into Nothing just before writing, and EmitDefaultValue False
        ''' then leaves them out.
        ''' </summary>
        <DataMember(Name:="LoanNumber", EmitDefaultValue:=False)>
        Private m_LoanNumber As String
        ''' <summary>
        ''' False is not written; only True travels.
        ''' </summary>
        <DataMember(Name:="ShowNewestItemsFirst", EmitDefaultValue:=False)>
        Private m_ShowNewestItemsFirst As Boolean
#End Region

#Region " Properties "

        ''' <summary>
        ''' Returns or sets the Loan Number to search on.
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        Public Property LoanNumber() As String
            Get
                Return Me.m_LoanNumber
            End Get
            Set(ByVal value As String)
                Me.m_LoanNumber = value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the ShowNewestItemsFirst to search on.
        ''' </summary>
        ''' <value>Boolean</value>
        ''' <returns>Boolean</returns>
        Public Property ShowNewestItemsFirst() As Boolean
            Get
                Return Me.m_ShowNewestItemsFirst
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ShowNewestItemsFirst = Value
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <exclude />
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace or empty text becomes Nothing, so the field is omitted. For example, "
            ' " is not sent at all.
            If String.IsNullOrWhiteSpace(Me.m_LoanNumber) Then Me.m_LoanNumber = Nothing
        End Sub

        ''' <exclude />
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the sender's field after writing, so the object it keeps reads String.Empty
            ' instead of Nothing. The original whitespace is not put back, so "   " ends up as
            ' String.Empty.
            If (Me.m_LoanNumber Is Nothing) Then Me.m_LoanNumber = String.Empty
        End Sub

        ''' <exclude />
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A loan number left out of the message deserializes as Nothing. This line turns it
            ' into String.Empty so the service can read it without a null check.
            If (Me.m_LoanNumber Is Nothing) Then Me.m_LoanNumber = String.Empty
        End Sub

#End Region

    End Class

#End Region

#Region " ResponseData "

    ''' <summary>
    ''' Response data for a search by loan number policy request
    ''' </summary>
    <DataContract(), KnownType(GetType(PolicySearchResult))>
    Public Class ResponseData
        Inherits PolicySearch.ResponseDataBase

    End Class

#End Region

#End Region

#Region " Request / Response "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Request to Search By Loan Number
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="SearchByLoanNumber.Request")>
    Public Class Request
        Inherits PolicySearch.RequestBase(Of RequestData)

    End Class

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Response from Search By Loan Number
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="SearchByLoanNumber.Response")>
    Public Class Response
        Inherits PolicySearch.ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
