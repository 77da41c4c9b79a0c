' Shows each of five parties' status on the danjyon form. ActH takes a zero-based party index and
' a status word. It colours that party's two status labels by the word, then writes the word into
' both. The index picks one of five label pairs, Bu1Status/Bu1StatusS through
' Bu5Status/Bu5StatusS, and both labels in a pair get the same text. Nothing is stored here, so
' the labels show whatever the last call passed.
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

	'部隊狀態改變時更新顯示
	Private Sub ActH(ByVal X As Integer, ByVal Mess As String)
		With danjyon
			' X is zero-based: 0 updates the Bu1 labels and 4 the Bu5 labels; any other value
			' matches no case and changes nothing.
			Select Case X
				Case 0
					' Only these five exact words get a colour: exploring yellow, in combat hot
					' pink, resting lime, retreating cyan, wiped out crimson; any other word
					' leaves the previous colour.
					Select Case Mess
						Case "探索中"
							.Bu1Status.ForeColor = Color.Yellow : .Bu1StatusS.ForeColor = Color.Yellow
						Case "交战中"
							.Bu1Status.ForeColor = Color.HotPink : .Bu1StatusS.ForeColor = Color.HotPink
						Case "休息中"
							.Bu1Status.ForeColor = Color.Lime : .Bu1StatusS.ForeColor = Color.Lime
						Case "撤退中"
							.Bu1Status.ForeColor = Color.Cyan : .Bu1StatusS.ForeColor = Color.Cyan
						Case "全灭中"
							.Bu1Status.ForeColor = Color.Crimson : .Bu1StatusS.ForeColor = Color.Crimson
					End Select
					' The text is set after the colour and whether or not a case matched, so an
					' unrecognised word still appears, in the old colour.
					.Bu1Status.Text = Mess : .Bu1StatusS.Text = Mess
				' Cases 1 to 4 repeat the same colour table for the next label pair, so a new
				' status word has to be added to all five blocks to colour every party alike.
				Case 1
					Select Case Mess
						Case "探索中"
							.Bu2Status.ForeColor = Color.Yellow : .Bu2StatusS.ForeColor = Color.Yellow
						Case "交战中"
							.Bu2Status.ForeColor = Color.HotPink : .Bu2StatusS.ForeColor = Color.HotPink
						Case "休息中"
							.Bu2Status.ForeColor = Color.Lime : .Bu2StatusS.ForeColor = Color.Lime
						Case "撤退中"
							.Bu2Status.ForeColor = Color.Cyan : .Bu2StatusS.ForeColor = Color.Cyan
						Case "全灭中"
							.Bu2Status.ForeColor = Color.Crimson : .Bu2StatusS.ForeColor = Color.Crimson
					End Select
					.Bu2Status.Text = Mess : .Bu2StatusS.Text = Mess
				Case 2
					Select Case Mess
						Case "探索中"
							.Bu3Status.ForeColor = Color.Yellow : .Bu3StatusS.ForeColor = Color.Yellow
						Case "交战中"
							.Bu3Status.ForeColor = Color.HotPink : .Bu3StatusS.ForeColor = Color.HotPink
						Case "休息中"
							.Bu3Status.ForeColor = Color.Lime : .Bu3StatusS.ForeColor = Color.Lime
						Case "撤退中"
							.Bu3Status.ForeColor = Color.Cyan : .Bu3StatusS.ForeColor = Color.Cyan
						Case "全灭中"
							.Bu3Status.ForeColor = Color.Crimson : .Bu3StatusS.ForeColor = Color.Crimson
					End Select
					.Bu3Status.Text = Mess : .Bu3StatusS.Text = Mess
				Case 3
					Select Case Mess
						Case "探索中"
							.Bu4Status.ForeColor = Color.Yellow : .Bu4StatusS.ForeColor = Color.Yellow
						Case "交战中"
							.Bu4Status.ForeColor = Color.HotPink : .Bu4StatusS.ForeColor = Color.HotPink
						Case "休息中"
							.Bu4Status.ForeColor = Color.Lime : .Bu4StatusS.ForeColor = Color.Lime
						Case "撤退中"
							.Bu4Status.ForeColor = Color.Cyan : .Bu4StatusS.ForeColor = Color.Cyan
						Case "全灭中"
							.Bu4Status.ForeColor = Color.Crimson : .Bu4StatusS.ForeColor = Color.Crimson
					End Select
					.Bu4Status.Text = Mess : .Bu4StatusS.Text = Mess
				Case 4
					Select Case Mess
						Case "探索中"
							.Bu5Status.ForeColor = Color.Yellow : .Bu5StatusS.ForeColor = Color.Yellow
						Case "交战中"
							.Bu5Status.ForeColor = Color.HotPink : .Bu5StatusS.ForeColor = Color.HotPink
						Case "休息中"
							.Bu5Status.ForeColor = Color.Lime : .Bu5StatusS.ForeColor = Color.Lime
						Case "撤退中"
							.Bu5Status.ForeColor = Color.Cyan : .Bu5StatusS.ForeColor = Color.Cyan
						Case "全灭中"
							.Bu5Status.ForeColor = Color.Crimson : .Bu5StatusS.ForeColor = Color.Crimson
					End Select
					' X = 4 is the last pair; there is no Bu6 branch.
					.Bu5Status.Text = Mess : .Bu5StatusS.Text = Mess
			End Select
		End With
	End Sub

End Class
