' Describes the payload for deleting a reinsurance treaty. RequestData carries only the treaty id
' and is wrapped by Request as "DeleteReinsurance.Request". ResponseData adds no members beyond
' what ResponseDataBase provides.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Utility
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.DeleteReinsurance


    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"


#End Region
#Region "Public Properties"
        ''' <summary>
        ''' The wire name keeps the lowercase spelling "reinsurancetreatyId". An id of 0 is omitted
        ''' from the message and arrives as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="reinsurancetreatyId", EmitDefaultValue:=False)>
        Protected m_reinsurancetreatyId As Integer
        Public Property reinsurancetreatyId As Integer
            Get
                Return Me.m_reinsurancetreatyId
            End Get
            Set(value As Integer)
                Me.m_reinsurancetreatyId = value
            End Set
        End Property

#End Region

    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteReinsurance.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors"
#End Region

    End Class


End Namespace
