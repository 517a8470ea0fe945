Imports Diamond.Common.Objects.Claims.Appraisal
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadClaimAppraisalsCCC
    ''' <summary>
    ''' KnownType registers CCC with the serializer for the CCCs collection.
    ''' </summary>
    <Runtime.Serialization.KnownType(GetType(CCC)),
      Runtime.Serialization.DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

        ''' <summary>
        ''' There is no lazy getter, so CCCs may be Nothing. A Nothing collection is left out of the
        ''' message instead of being sent empty, and callers must check before iterating.
        ''' </summary>
        <Runtime.Serialization.DataMember(name:="CCCs", emitdefaultvalue:=False)> Private m_CCCs As InsCollection(Of CCC)
        Public Property CCCs As InsCollection(Of CCC)
            Get
                Return m_CCCs
            End Get
            Set(value As InsCollection(Of CCC))
                m_CCCs = value
            End Set
        End Property

#Region " serialization methods "
        <Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
            'add logic here if you need to set values not serialized before serialization
        End Sub
        <Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            'add logic here if you needed to set values before serialization and now need to unset them
        End Sub
        <Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            'add logic here that need to run once the object has been completely deserialized
        End Sub
#End Region

    End Class
End Namespace
