' Reports a single Success flag for a claim loss types version save. With EmitDefaultValue off,
' only True is written, and a missing element reads back as False.
Namespace ClaimsService.SaveClaimLossTypesVersion

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <runtime.serialization.datamember(name:="Success", emitdefaultvalue:=false)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = Value
            End Set
        End Property
    End Class
End Namespace
