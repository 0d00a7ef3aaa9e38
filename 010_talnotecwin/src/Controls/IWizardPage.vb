' Members each wizard page gives SBWizard: its default control, page filling with a direction flag
' and unfilling, input checks through an ErrorProvider, and finish and summary text.
Namespace Controls
    Public Interface IWizardPage

        ReadOnly Property DefaultControl As System.Windows.Forms.Control

        Function FillForm() As Boolean

        Sub UnFillPage()

        Function FillPage(vForward As Boolean) As SBWizard.SBWizardPageFillAction

        Function InputCheck(ByVal voErrorProvider As System.Windows.Forms.ErrorProvider) As Boolean

        Sub AddFinishPageText(ByVal voC As Microsoft.VisualBasic.Collection)

        Sub AddSummaryPageText(ByVal voC As Microsoft.VisualBasic.Collection)

    End Interface
End Namespace
