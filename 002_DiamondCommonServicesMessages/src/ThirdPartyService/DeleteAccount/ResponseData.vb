' Response payload reporting the DeleteAccount result as a single Boolean.
Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ThirdPartyService.DeleteAccount

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "

        ''' <summary>
        ''' False is the default, so it is left out of the message and still reads back as False on
        ''' the receiving side.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region " Properties "

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal inValue As Boolean)
                m_Success = inValue
            End Set
        End Property

#End Region

    End Class

End Namespace
