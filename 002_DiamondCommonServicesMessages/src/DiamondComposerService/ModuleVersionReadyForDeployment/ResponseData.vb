' Returns one Success flag. False is its default and is omitted, so a reply lacking the member
' reads the same as a False reply.
Imports System.Runtime.Serialization

Namespace DiamondComposerService.ModuleVersionReadyForDeployment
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
