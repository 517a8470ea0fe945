' Carries the score order result back as a single Int16 Score inside ResponseData, wrapped by
' Response under its own wrapper name.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.OrderEagleEyeScore

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A score of 0 is omitted on the wire and reads back as 0, so zero and missing look the
        ''' same.
        ''' </summary>
        <DataMember(Name:="Score", EmitDefaultValue:=False)>
        Private m_Score As Int16

        ''' <summary>
        ''' The score returned by ForeSee 
        ''' </summary>
        Public Property Score As Int16
            Get
                Return m_Score
            End Get
            Set(ByVal value As Int16)
                m_Score = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="OrderEagleEyeScore.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
