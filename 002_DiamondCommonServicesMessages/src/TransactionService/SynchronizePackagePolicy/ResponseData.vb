' Returns a policy image, which is omitted when Nothing and read back as Nothing.
Imports System.Runtime.Serialization

Namespace TransactionService.SynchronizePackagePolicy

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Uses the same wire name, PolicyImage, as the request member.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image
        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property


    End Class


End Namespace
