' Runs Resursi on load, then calls only PopulateCBOValuta for "TenderiSingle", nothing else for
' "ListeStalnih", and the other three PopulateCBO routines otherwise.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

	Private Sub OptionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Runs before the branch, so every MyPosiljalac case gets it.
		Resursi()
		If MyPosiljalac = "TenderiSingle" Then
			PopulateCBOValuta()
			Exit Sub
		ElseIf MyPosiljalac = "ListeStalnih" Then
			Exit Sub
		End If


		PopulateCBOProject()
		PopulateCBOIzvor()
		PopulateCBOStatus()
	End Sub
	
End Class
