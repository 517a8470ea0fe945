' Returns a single Success flag. False is omitted from the message and deserializes as False, so
' only True is actually carried.
Imports System.Runtime.Serialization

Namespace DiamondComposerService.LoadDeploymentChanges
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class
End Namespace
