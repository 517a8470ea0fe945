' Reply for ZeroFeatureReserves: a single OperationSuccessful flag, not emitted when False, with
' DataItem registered as a known type for the contract serializer.
Imports System.Runtime.Serialization

Namespace ClaimsService.ZeroFeatureReserves
    <DataContract()>
    <KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Local Fields"
        ''' <summary>
        ''' A missing element and a failure both deserialize as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean
#End Region

#Region "Properties"
        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property
#End Region

    End Class
End Namespace
