Imports System.IO.StreamWriter
Module Public_Variables

	Public j As Integer = 0
	Public jj As Integer = 0
	Public nbr_form As Integer = 0

	''' <summary>
	''' Relative paths resolve against the current working directory, not the executable's folder.
	''' </summary>
	Public chemin_para_princ As String = "parametres\parametres_principal.fic"
	''' <summary>
	''' Declaring (50) gives 51 slots, indexes 0 to 50; a higher index throws.
	''' </summary>
	Public data_principal(50) As String
	Public cpt_para_principal As Integer = 0
	Public chemin_para_flux As String = "parametres\parametres_flux.fic"
	Public data_flux(50) As String
	Public cpt_para_flux As Integer = 0
	''' <summary>
	''' 1001 slots, indexes 0 to 1000.
	''' </summary>
	Public data(1000) As String
	Public cpt_flux As Integer = 0
	Public nom_fichier As String = "flux\flux.fic"

	''' <summary>
	''' Read once, when the module is first used, from the primary screen only; later resolution
	''' changes are not picked up.
	''' </summary>
	Public Reso_Width As Integer = Screen.PrimaryScreen.Bounds.Width
	Public reso_Height As Integer = Screen.PrimaryScreen.Bounds.Height
	Public flag_ouverture As Integer = 0

	'__________________________ postions de l'application principale _____________________

	Public Principal_x As Integer      ' position X de la form principal
	Public principal_y As Integer      ' position Y de la form principal
	Public principal_width As Integer  ' dimension X de la form principal
	Public principal_height As Integer ' dimension Y de la form principal

	'_________________________________ postions des différents flux ______________________

	Public flux_windows_width As Integer           'dimension X d'un flux
	Public flux_windows_height As Integer          'dimension Y d'un flux
	Public position_flux_form_x As Integer         'position des différents flux en X
	Public position_flux_form_y As Integer         'position des différents flux en Y
	Public Flux_Form_Taille As Integer
	Public flux_x As Integer
	Public flux_y As Integer

	'______________________________ Variables de affichage_____________________

	Public tout As String
	Public choix_flux_a_afficher As Object

	''_____________________________ Variables du choix des fichiers _______________

	Public Position_x As Integer
	Public Position_y As Integer
	Public Position_form_x As Integer
	Public Position_form_y As Integer

	Public position_initial_form_x As Integer
	Public position_initial_form_y As Integer
End Module
