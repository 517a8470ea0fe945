' Returns the CCC appraisal after a save, together with a Success flag.
Imports Diamond.Common.Objects.Claims.Appraisal

Namespace ClaimsService.SaveClaimAppraisalCCC

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <Runtime.Serialization.DataMember(name:="CCC", emitdefaultvalue:=False)> Private m_CCC As CCC
        Public Property CCC As CCC
            Get
                Return m_CCC
            End Get
            Set(value As CCC)
                m_CCC = value
            End Set
        End Property

        ''' <summary>
        ''' False is the default and is not written, so an unset or False result arrives as False.
        ''' Only True appears in the message.
        ''' </summary>
        <Runtime.Serialization.DataMember(name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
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
