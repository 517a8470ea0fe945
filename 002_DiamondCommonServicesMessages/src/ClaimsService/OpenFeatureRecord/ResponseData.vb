' Result of OpenFeatureRecord: a single Success flag, omitted from the message when False, so an
' absent element reads as failure.
Imports System.Runtime.Serialization

Namespace ClaimsService.OpenFeatureRecord
    <DataContract> _
     Public Class ResponseData
        Inherits ResponseDataBase

#Region "Local Fields"

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

#End Region

#Region "Public Properties"

        Public Property Success As Boolean
            Set(value As Boolean)
                m_Success = Value
            End Set
            Get
                Return m_Success
            End Get
        End Property

#End Region
    End Class
End Namespace
