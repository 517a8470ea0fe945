' Holds a company id, state id and lob id as one value type, built either from three integers or
' by copying the same three ids from a CustomerCompanyStateLOB.
Namespace Composer.Objects
Public Structure CompanyStateLob
    Public Sub New(ByVal companyId As Integer, ByVal stateId As Integer, ByVal lobId As Integer)
        _CompanyId = companyId
        _StateId = stateId
        _LobId = lobId
    End Sub

    Public Sub New(ByVal customerCompanyStateLob As CustomerCompanyStateLOB)
        _CompanyId = customerCompanyStateLob.CompanyId
        _StateId = customerCompanyStateLob.StateId
        _LobId = customerCompanyStateLob.LobId
    End Sub

    Public Property CompanyId As Integer
    Public Property StateId As Integer
    Public Property LobId As Integer
End Structure
End Namespace
