' Response payload reporting the SaveAccount result as one Boolean.
Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ThirdPartyService.SaveAccount

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "

        ''' <summary>
        ''' False is the Boolean default, so it is not written, and a missing element reads back as
        ''' False.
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
