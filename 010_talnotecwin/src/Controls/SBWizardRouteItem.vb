' Holds one wizard route step: an integer position and the page-fill action for it, both set by
' the constructor.
Namespace Controls

	Friend Class SBWizardRouteItem
		''' <summary>
		''' Sivun perässä oleva paikka sivunäkyvyyksien-taulussa.
		''' </summary>
		Friend RoutePoint As Integer
		Friend LastAction As SBWizard.SBWizardPageFillAction

		Public Sub New(ByVal vRP As Integer, vLastAction As SBWizard.SBWizardPageFillAction)
			Me.RoutePoint = vRP
			Me.LastAction = vLastAction
		End Sub

	End Class

End Namespace
