Namespace UI
''' <summary>
''' Has the same members as talnotec.win.Controls.IWizardPage but is a separate type. A class that
''' implements one is not usable as the other.
''' </summary>
Public Interface IWizardPage

    ReadOnly Property DefaultControl As System.Windows.Forms.Control

    Function FillForm() As Boolean

    Sub UnFillPage()

    ''' <summary>
    ''' The fill action type comes from the Controls namespace, so both page contracts return the
    ''' same kind of value.
    ''' </summary>
    Function FillPage(vForward As Boolean) As talnotec.win.Controls.SBWizard.SBWizardPageFillAction

    Function InputCheck(ByVal voErrorProvider As System.Windows.Forms.ErrorProvider) As Boolean

    ''' <summary>
    ''' Add in Summary Page the list of changes that will be made to the tables when the user 
    ''' press the button Finish.
    ''' </summary>
    ''' <param name="voC">tray of string</param>
    ''' <remarks></remarks>
    Sub AddFinishPageText(ByVal voC As Microsoft.VisualBasic.Collection)
    ''' <summary>
    ''' Add in Finish Page text that can change when you have IsReadyToFinish=false.
    ''' Every time that go on summary page (SBWizard.PageSummary event) SBI_ClientWizard call this method
    ''' so it's possible to have different information in the summary page.
    ''' </summary>
    ''' <param name="voC">tray of string</param>
    ''' <remarks></remarks>
    Sub AddSummaryPageText(ByVal voC As Microsoft.VisualBasic.Collection)
End Interface
End Namespace
