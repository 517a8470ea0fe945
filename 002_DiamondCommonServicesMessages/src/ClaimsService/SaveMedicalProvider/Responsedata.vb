' Returns the result of saving a medical provider: a Success flag, the MedicalProvider and a
' DiamondValidation object. With EmitDefaultValue off, a False Success and a Nothing provider or
' validation are left out of the message.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.SaveMedicalProvider
    <Runtime.Serialization.DataContract()>
    Public Class Responsedata
        Inherits ResponseDataBase

        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Starts as a new MedicalProvider when built in code. After deserialization it is Nothing
        ''' if the element was absent, because the serializer does not run field initializers.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="MedicalProvider", EmitDefaultValue:=False)> Private m_MedicalProvider As New MedicalProvider
        Public Property MedicalProvider As MedicalProvider
            Get
                Return m_MedicalProvider
            End Get
            Set(ByVal value As MedicalProvider)
                m_MedicalProvider = value
            End Set
        End Property

        ''' <summary>
        ''' Has no initializer, so it stays Nothing until assigned and is then omitted.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> Private m_DiamondValidation As DiamondValidation
        Public Property DiamondValidation As DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(ByVal value As DiamondValidation)
                m_DiamondValidation = value
            End Set
        End Property


    End Class
End Namespace
