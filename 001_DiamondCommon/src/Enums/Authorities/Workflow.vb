' Holds the workflow task actions that can be granted, as string constants holding the exact text
' to match. Most are spaced phrases, but one is unspaced and two differ from their identifiers in
' number.
Namespace Enums.Authorities
    Public NotInheritable Class Workflow
        Public Const DeleteClaimsTasks As String = "Delete Claims Tasks"
        Public Const DeleteUserEnteredClaimsTasks As String = "Delete User Entered Claims Tasks"
        Public Const DeleteSystemGeneratedClaimsTasks As String = "Delete System Generated Claims Tasks"
        ''' <summary>
        ''' The value is unspaced and identical to the identifier, unlike the spaced phrases around
        ''' it.
        ''' </summary>
        Public Const ViewOthersWorkflow As String = "ViewOthersWorkflow"
        Public Const DeleteClaimsAwaitingReviewWorkflow As String = "Delete Claims Awaiting Review Workflow"
        ''' <summary>
        ''' "Edit All Claims Tasks" and "Edit All Policy Tasks" are separate values, so granting one
        ''' does not match the other by text.
        ''' </summary>
        Public Const EditAllClaimsTasks As String = "Edit All Claims Tasks"
        Public Const EditUserEnteredClaimsTasks As String = "Edit User Entered Claims Tasks"
        Public Const EditSystemGeneratedClaimsTasks As String = "Edit System Generated Claims Tasks"
        Public Const EditAllPolicyTasks As String = "Edit All Policy Tasks"
        Public Const DeleteClaimsPendingTransactionWorkflow As String = "Delete Claims Pending Transaction Workflow"
        Public Const CanReceiveTask As String = "Can Receive Task"
        Public Const CanViewTransferredTasks As String = "Can View Transferred Tasks"
        Public Const EditDiaryItemEscalationDate As String = "Edit Diary Item Escalation Date"
        ''' <summary>
        ''' The identifier is singular, but the value ends in "Milestones";
        ''' DeleteSystemGeneratedMilestone below is the same.
        ''' </summary>
        Public Const EditSystemGeneratedMilestone As String = "Edit System Generated Milestones"
        Public Const DeleteSystemGeneratedMilestone As String = "Delete System Generated Milestones"
        Public Const DeleteClaimFormTasks As String = "Delete Claim Form Tasks"
        Public Const EditTaskListTeams As String = "Edit Task List Teams"
    End Class
End Namespace
