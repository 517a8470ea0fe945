Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The imported policy part of a third-party report, held beside the imported drivers and
    ''' vehicles (AutoDiscoveryTransmission.SAQImportedPolicy, ThirdPartyData.SAQImportedPolicy).
    ''' Callers reach it as a whole object and through InsObject.IsEmpty.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.policyhost.example/common/objects/1.0")>
    Public Class SAQImportedPolicy
        Inherits InsPolicyObject

        ''' <summary>
        ''' Initializes a new instance of the <see cref="SAQImportedPolicy"/> class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class
End Namespace
