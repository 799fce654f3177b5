''' <summary>
''' Shared helpers for Windows Forms data-entry screens. They recolour a field and its caption when
''' focus arrives or leaves and show or clear a help text. They move focus on Enter or Escape,
''' filter single typed characters, and check a text against a length, a combo box list, an integer,
''' a date range or a number range. The highlight helpers come in pairs: an entry call paints blue
''' with white text and its reset paints the field cyan and the caption white, so each highlight
''' needs the matching reset on leave. Many parameters are typed Object, so their members are
''' resolved at run time and a wrong object fails only when the call runs.
''' </summary>
Module Modules_Substanse_Commune
#Region " Deplacement des Curseurs "
    ''' <summary>
    ''' Paints both the field L_Object and its caption Et_Object blue with white text, then shows
    ''' the help text. Any object exposing BackColor and ForeColor is accepted.
    ''' Controleur_Lost_Focus is the matching reset.
    ''' </summary>
    Public Sub Controleur_Focused(ByVal L_Object As Object, _
                                  ByVal Et_Object As Object, _
                                  ByVal EtiquetteExplication As Windows.Forms.Label, _
                                  ByVal Explication As String)
        L_Object.BackColor = Color.Blue
        L_Object.ForeColor = Color.White
        Et_Object.BackColor = Color.Blue
        Et_Object.ForeColor = Color.White
        EtiquetteExplication.Text = Explication
    End Sub
    ''' <summary>
    ''' Reset for Controleur_Focused: the field goes back to cyan and the caption to white, both
    ''' with black text, and the help label is emptied.
    ''' </summary>
    Public Sub Controleur_Lost_Focus(ByVal L_Object As Object, _
                                     ByVal Et_Object As Object, _
                                     ByVal EtiquetteExplication As Windows.Forms.Label)
        L_Object.BackColor = Color.Cyan
        L_Object.ForeColor = Color.Black
        Et_Object.BackColor = Color.White
        Et_Object.ForeColor = Color.Black
        EtiquetteExplication.Text = ""
    End Sub
    ''' <summary>
    ''' Focus moves by a key name passed as text: "Enter" goes to ObjectEnter and "Echap" to
    ''' ObjectEchape. Any other string leaves focus where it is.
    ''' </summary>
    Public Sub Object_Enter_Objet_Echape(ByVal ObjectEchape As Object, _
                                    ByVal ObjectEnter As Object, _
                                    ByVal Bouton As String)
        Select Case Bouton
            Case "Enter"
                ObjectEnter.Focus()
            Case "Echap"
                ObjectEchape.Focus()
        End Select
    End Sub
#End Region

#Region "Control des Champs"
    ''' <summary>
    ''' Vérifie si le champs est valide ou pas
    ''' </summary>
    ''' <remarks>True = bien V.S. False</remarks>
    Public Function Controle_Champ_Texte(ByVal Texte As String, _
                                         ByVal Longueur As Integer) As Boolean
        Dim nbj As Integer
        ' Len gives 0 for Nothing, so a null text is rejected. Exactly 3 characters is accepted
        ' before Longueur is looked at. With Longueur 10, "ab" gives False, "abcd" gives True and
        ' a 12-character text gives False.
        nbj = Len(Texte)
        If nbj < 3 Then
            Return False
        ElseIf nbj = 3 Then
            Return True
        ElseIf nbj > Longueur Then
            Return False
        Else
            Return True
        End If
    End Function
#End Region

#Region " Utilisation des Champs "
    Public Function Controle_Champ_Integer(ByVal Texte As String, _
                                           ByVal Longueur As Integer) As Boolean
        Return True
    End Function
    Public Function Controle_Champ_Texte_Liste(ByVal Texte As String, _
                                               ByVal ListeDate As ComboBox) As Boolean
        Return True
    End Function
    Public Function Controle_Champ_Integer(ByVal Texte As String) As Boolean
        Return True
    End Function
    Public Function Controle_Champ_Date(ByVal Texte As String, _
                                        ByVal DateMinimal As DateTime, _
                                        ByVal DateMaximal As DateTime, _
                                        ByVal ValeurMinimal As Boolean, _
                                        ByVal ValeurMaximal As Boolean)
        Return True
    End Function
    Public Function Controle_Champ_Double(ByVal Texte As String) As Boolean
        Return True
    End Function
#End Region

#Region " Redessiner Page "
    ''' <summary>
    ''' Redimentionner une page ou une fenetre dynamiquement
    ''' </summary>
    Public Sub Redimontioner_Object_Fenetre(ByVal FenetreObject As Object, _
                                           ByVal HauteurInial As Integer, _
                                           ByVal LargeurInial As Integer, _
                                           ByVal Hauteur As Integer, _
                                           ByVal Largeur As Integer)
        ' An error on any property, such as a control that refuses a new size, skips only that
        ' statement and the loop carries on with the next one.
        On Error Resume Next
        Dim i As Integer, ValeurHauteur As Double, ValeurLargeur As Double
        ' The factor is the relative change, so with Hauteur 600 and HauteurInial 500 the factor
        ' is 0.2. Each width, left, height and top is then multiplied by 1 + factor.
        ValeurHauteur = (Hauteur - HauteurInial) / HauteurInial
        ValeurLargeur = (Largeur - LargeurInial) / LargeurInial
        i = 0
        ' Redimension all controls
        Do While i < FenetreObject.Controls.Count
            ' Modifier la largeur de l'object
            FenetreObject.controls(i).width = Int(Math.Abs(FenetreObject.controls(i).width + (FenetreObject.controls(i).width * ValeurLargeur)))
            ' Modifier le Left de l'object
            FenetreObject.controls(i).Left = Int(Math.Abs(FenetreObject.controls(i).Left + (FenetreObject.controls(i).Left * ValeurLargeur)))
            On Error Resume Next
            ' Modifier la Hauteur de l'object
            FenetreObject.controls(i).Height = Int(Math.Abs(FenetreObject.controls(i).Height + (FenetreObject.controls(i).Height * ValeurHauteur)))
            FenetreObject.controls(i).Top = Int(Math.Abs(FenetreObject.controls(i).Top + (FenetreObject.controls(i).Top * ValeurHauteur)))
            i = i + 1
        Loop
    End Sub
#End Region

#Region " Majuscule CaractÃ¨re "
    Public Function Majuscule_Caractaire(ByVal Caractaire As String) As String
        ' UCase applies the current culture's casing to the whole string, so a longer text is
        ' upper-cased as a whole and not just its first character.
        Return UCase(Caractaire)
    End Function
#End Region

#Region " Verifcaiton caraÃ¨re taper "
    ''' <summary>
    ''' Verifer si le Clavier est num
    ''' </summary>
    Public Function Caractaire_Numero(ByVal Caractaire As String) As String
        ' One typed character is filtered: a digit comes back unchanged and anything else,
        ' including a string of two or more characters such as "12", comes back as an empty
        ' string.
        Select Case Caractaire
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                Return Caractaire
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Verifier si le caractaire saisir par le Clavier est conforme Ã  une Date
    ''' </summary>
    Public Function Caractaire_Date(ByVal Caractaire As String) As String
        Select Case Caractaire
            ' The "/" separator is accepted anywhere and any number of times, so each character
            ' passes on its own without the whole being a valid date.
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "/"
                Return Caractaire
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Verifer si le caractaire saisir par le Clavier est conforme au dimentionement des Chifres
    ''' </summary>
    Public Function Caractaire_Chifre(ByVal Caractaire As String) As String
        Select Case Caractaire
            ' Only "." is accepted as a decimal mark, and a comma is rejected. How many points the
            ' text holds is never checked.
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "."
                Return Caractaire
            Case Else
                Return ""
        End Select
    End Function
#End Region

#Region " Deplacer Curseur Echap et Entrer "
    Public Sub Deplacer_Curseur(ByVal ObjectEchap As Object, ByVal ObjectEntrer As Object, ByVal CodeBouton As System.Windows.Forms.Keys)
        ' Keys.Return has the same value as Keys.Enter, so either name matches. A KeyData value
        ' pressed with Shift, Ctrl or Alt carries modifier bits and matches neither case, while
        ' KeyCode carries no such bits.
        Select Case CodeBouton
            Case Keys.Return
                ObjectEntrer.Focus()
            Case Keys.Escape
                ObjectEchap.Focus()
        End Select
    End Sub
    Public Sub Deplacer_Curseur_Echap(ByVal ObjectEchap As Object, ByVal CodeBouton As System.Windows.Forms.Keys)
        Select Case CodeBouton
            Case Keys.Escape
                ObjectEchap.Focus()
        End Select
    End Sub
    Public Sub Deplacer_Curseur_Enter(ByVal ObjectEntrer As Object, ByVal CodeBouton As System.Windows.Forms.Keys)
        Select Case CodeBouton
            ' The Escape branch is empty, so Escape leaves focus unchanged and only Return moves
            ' it.
            Case Keys.Escape
            Case Keys.Return
                ObjectEntrer.Focus()
        End Select
    End Sub
#End Region

#Region " Affichage Controleur "
    ''' <summary>
    ''' Uses the same colours as Controleur_Focused, but the caption must be a Label and the
    ''' arguments come in a different order. Affichage_Sons_Curseur is the reset.
    ''' </summary>
    Public Sub Affichage_Avec_Curseur(ByVal Controleur As Object, _
                                      ByVal EtiquetteControleur As System.Windows.Forms.Label, _
                                      ByVal Explication As String, _
                                      ByVal EtiquetteExplication As System.Windows.Forms.Label)
        EtiquetteControleur.BackColor = Color.Blue
        EtiquetteControleur.ForeColor = Color.White
        Controleur.BackColor = Color.Blue
        Controleur.ForeColor = Color.White
        EtiquetteExplication.Text = Explication
    End Sub
    Public Sub Affichage_Sons_Curseur(ByVal Controleur As Object, _
                                      ByVal EtiquetteControleur As System.Windows.Forms.Label, _
                                      ByVal EtiquetteExplication As System.Windows.Forms.Label)
        EtiquetteControleur.BackColor = Color.White
        EtiquetteControleur.ForeColor = Color.Black
        Controleur.BackColor = Color.Cyan
        Controleur.ForeColor = Color.Black
        EtiquetteExplication.Text = ""
    End Sub
#End Region

#Region " Affichage Controleur "
    ''' <summary>
    ''' Only the button itself is recoloured, as there is no caption to paint.
    ''' Affichage_Bouton_Sons_Curseur restores the cyan look.
    ''' </summary>
    Public Sub Affichage_Bouton_Avec_Curseur(ByVal Controleur As System.Windows.Forms.Button, _
                                             ByVal Explication As String, _
                                             ByVal EtiquetteExplication As System.Windows.Forms.Label)
        Controleur.BackColor = Color.Blue
        Controleur.ForeColor = Color.White
        EtiquetteExplication.Text = Explication
    End Sub
    Public Sub Affichage_Bouton_Sons_Curseur(ByVal Controleur As Object, _
                                             ByVal EtiquetteExplication As System.Windows.Forms.Label)
        Controleur.BackColor = Color.Cyan
        Controleur.ForeColor = Color.Black
        EtiquetteExplication.Text = ""
    End Sub
#End Region

#Region " Deplacer Curseur "
    Public Sub Deplacer_Curseur_Fermer_Fenetre(ByVal ObjectEchap As Object, ByVal ObjectEntrer As Object, ByVal CodeBouton As System.Windows.Forms.Keys)
        Select Case CodeBouton
            Case Keys.Escape
                ' Dispose frees ObjectEchap, and for a form this takes it off screen. A disposed
                ' object cannot be shown again, so a new instance is needed.
                ObjectEchap.Dispose()
            Case Keys.Return
                ObjectEntrer.Focus()
        End Select
    End Sub
#End Region

#Region "Controle des Objects"
    Public Function Texte_Texte(ByVal Texte As String, _
                                         ByVal Longueur As Integer) As Boolean
        ' Accepts from 1 to Longueur characters. Empty text or Nothing fails, and a Longueur of 0
        ' rejects every text.
        Dim nbj As Integer
        nbj = Len(Texte)
        If nbj < 1 Then
            Return False
        ElseIf nbj > Longueur Then
            Return False
        Else
            Return True
        End If
    End Function
    Public Function Texte_Liste(ByVal Texte As String, ByVal ListeZoneTexte As ComboBox) As Boolean
        Dim n As Integer
        ' FindStringExact ignores case and returns -1 when no item matches, so "paris" is found in
        ' a list holding "Paris".
        n = ListeZoneTexte.FindStringExact(Texte)
        If n < 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    Public Function Texte_Numero(ByVal Texte As String) As Boolean
        If IsNumeric(Texte) = False Then
            Return False
        Else
            Dim v As Double
            v = Val(Texte)
            ' Val reads "." as the decimal point, while CInt rounds to the nearest Integer. A
            ' value outside the Integer range, such as "3000000000", passes IsNumeric and then
            ' gives False before CInt is reached.
            If v < Integer.MinValue OrElse v > Integer.MaxValue Then
                Return False
            ElseIf v = CInt(Texte) Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Juste is the pass flag. Message names the failing check ("Date invalide", "Date minimal" or
    ''' "Date maximal") and stays empty when the date passes.
    ''' </summary>
    Structure ControleDate
        Dim Juste As Boolean
        Dim Message As String
    End Structure
    ''' <summary>
    ''' The maximum comes before the minimum in the parameter list. The Egale flags decide whether a
    ''' date equal to a bound passes. DateValue drops any time from the text but not from the
    ''' bounds, so a text on the same day as a minimum set at noon counts as earlier and fails.
    ''' </summary>
    Public Function Texte_date(ByVal Texte As String, _
                               ByVal DateMaximale As Date, _
                               ByVal Dateminimale As Date, _
                               ByVal EgaleMinimal As Boolean, _
                               ByVal EgaleMaximal As Boolean) As ControleDate
        Dim IsValueMin As Boolean, Max As Boolean, IsValueMax As Boolean
        Max = True
        ' These defaults mean any path that sets nothing else reports a failure with an empty
        ' message.
        Texte_date.Juste = False
        Texte_date.Message = ""
        If IsDate(Texte) = False Then

            Texte_date.Juste = IsDate(Texte)
            Texte_date.Message = "Date invalide"
        Else
            ' Tester la valeur min
            IsValueMin = False
            Select Case DateValue(Texte)
                Case Is > Dateminimale
                    IsValueMin = True
                Case Is = Dateminimale
                    IsValueMin = EgaleMinimal
                Case Is < Dateminimale
                    IsValueMin = False
            End Select
            If IsValueMin = False Then
                Texte_date.Message = "Date minimal"
            Else
                Select Case IsValueMin
                    Case Max
                End Select
            End If

            ' Tester la valeur Max
            IsValueMax = False
            Select Case DateValue(Texte)
                Case Is > DateMaximale
                    IsValueMax = False
                Case Is = DateMaximale
                    IsValueMax = EgaleMaximal
                Case Is < DateMaximale
                    IsValueMax = True
            End Select
            If IsValueMax = False Then
                ' The maximum check runs after the minimum check and overwrites Message, so when
                ' both bounds fail the message reads "Date maximal".
                Texte_date.Message = "Date maximal"
            Else

                Select Case IsValueMax
                    Case Max
                End Select
            End If
            ' Both checks must pass. A text equal to Dateminimale with EgaleMinimal False fails
            ' with "Date minimal" even when it lies below the maximum.
            Texte_date.Juste = IsValueMin And IsValueMax
        End If
    End Function
    ''' <summary>
    ''' This code sets Message only to an empty string, so callers learn the result from Juste
    ''' alone.
    ''' </summary>
    Structure ControleChifre
        Dim Juste As Boolean
        Dim Message As String
    End Structure
    Public Function Texte_Chifre(ByVal Texte As String, _
                                 ByVal ChifreMaximale As Double, _
                                 ByVal Chifreminimale As Double, _
                                 ByVal EgaleMinimal As Boolean, _
                                 ByVal EgaleMaximal As Boolean) As ControleChifre
        Dim IsValueMin As Boolean, IsValueMax As Boolean
        Texte_Chifre.Message = ""
        If IsNumeric(Texte) = False Then
            ' IsNumeric is False on this branch, so Juste is False.
            Texte_Chifre.Juste = IsNumeric(Texte)
        Else
            ' Tester la valeur Min
            IsValueMin = False
            Dim ValeurMinimal As Double
            ' Val reads "." as the decimal point whatever the culture and stops at the first
            ' character it cannot read.
            ValeurMinimal = Val(Texte)
            Select Case ValeurMinimal
                Case Is > Chifreminimale
                    IsValueMin = True
                Case Is = Chifreminimale
                    IsValueMin = EgaleMinimal
                Case Is < Chifreminimale
                    IsValueMin = False
            End Select


            ' Tester la valeur Max
            IsValueMax = False
            Dim ValeurMaximal As Double
            ValeurMaximal = Val(Texte)
            Select Case ValeurMaximal
                Case Is > ChifreMaximale
                    IsValueMax = False
                Case Is = ChifreMaximale
                    IsValueMax = EgaleMaximal
                Case Is < ChifreMaximale
                    IsValueMax = True
            End Select
            ' With a minimum of 0, a maximum of 100, EgaleMinimal True and EgaleMaximal False, "0"
            ' and "50" pass while "100" fails.
            Texte_Chifre.Juste = IsValueMin And IsValueMax
        End If
    End Function
#End Region

    Public Function Chaine_Montant(ByVal Montant As String) As String
        Dim Chaine As String
        Chaine = "### ### ### ##0.00"
        ' Val gives 0 when the text has no leading number. The pattern always shows two rounded
        ' decimals with the current culture's decimal separator, and its spaces are literal
        ' characters placed between digit groups.
        Return Format(Val(Montant), Chaine)
    End Function
    Public Function Date_Ajouter_Jour(ByVal DateInitial As Object, ByVal Nombre As Integer)
        ' The return type is Object: a Date on success and an empty string otherwise, so callers
        ' must test what they get back. Nombre is an Integer, so IsNumeric on it is always True
        ' and only the date test decides. A Nombre of -1 gives the previous day.
        If IsDate(DateInitial) And IsNumeric(Nombre) Then
            Return DateAdd(DateInterval.Day, Nombre, DateInitial)
        Else
            Return ""
        End If
    End Function
End Module
