''' <summary>
''' Holds the interface text in three languages and applies the chosen language to the calculator's
''' forms. Choix fills TabLang with one row per phrase and one column per language. MajLang reads
''' the column index from My.Settings.Langue, sets the matching flag image, then copies rows into
''' the captions, titles and tooltips of FCal, FImp, FTitre, FFichier, FTemps and FClé. MajLang only
''' reads TabLang, so Choix has to run first or every caption it sets comes out empty. Rows are
''' addressed by fixed numbers in MajLang, so a phrase must keep its row, and several controls share
''' one row.
''' </summary>
Module Langues

    Public myCulture As System.Globalization.CultureInfo
    ''' <summary>
    ''' 62 rows (0 to 61) by 3 columns (0 to 2); the second index is the language number also stored
    ''' in My.Settings.Langue. Adding a phrase means raising the first bound and filling the new row
    ''' in all three columns.
    ''' </summary>
    Public TabLang(61, 2) As String

    ''' <summary>
    ''' Writes every cell of TabLang, with the same meaning across a row; calling it again simply
    ''' rewrites the same values.
    ''' </summary>
    Public Sub Choix()
        '0 français, 1 anglais, 2 espagnol

        TabLang(0, 0) = "Accès au site : double-clic"
        TabLang(0, 1) = "Access to the site : double click"
        TabLang(0, 2) = "Acceder al sitio : doble clic"

        TabLang(1, 0) = "Activer"
        TabLang(1, 1) = "Activate"
        TabLang(1, 2) = "Activar"

        TabLang(2, 0) = "Ctrl + H Aide en ligne"
        TabLang(2, 1) = "Ctrl + H Online Help"
        TabLang(2, 2) = "Ctrl + H Ayuda en línea"

        ' Row 3 is the caption of every cancel button MajLang sets: FImp, FTitre, FFichier, and
        ' both BtNul and BtNulDH on FTemps.
        TabLang(3, 0) = "Annuler"
        TabLang(3, 1) = "Cancel"
        TabLang(3, 2) = "Cancelar"

        TabLang(4, 0) = "Annuler opération en cours"
        TabLang(4, 1) = "Cancel current operation"
        TabLang(4, 2) = "Cancelar la operación en curso"

        ' Row 5 serves both as the tooltip of FCal.BtDurée and as the window title of FTemps.
        TabLang(5, 0) = "Ctrl + D Calcul de durée date et heure"
        TabLang(5, 1) = "Ctrl + D Calculation of duration date and time"
        TabLang(5, 2) = "Ctrl + D Cálculo de la duración fecha y hora"

        TabLang(6, 0) = "Calculatrice activée avec succès!"
        TabLang(6, 1) = "Calculator activated successfully"
        TabLang(6, 2) = "¡Calculadora activada con éxito!"

        ' Row 7 is FCal's window title and also FClé's first version label.
        TabLang(7, 0) = "Calculatrice FENLANOR"
        TabLang(7, 1) = "FENLANOR Calculator"
        TabLang(7, 2) = "Calculadora FENLANOR"

        TabLang(8, 0) = "GALVITOR, Votre expert Tableur"
        TabLang(8, 1) = "GALVITOR, Spreadsheet expert"
        TabLang(8, 2) = "GALVITOR, Experto Excel"

        TabLang(9, 0) = "Chemin du fichier"
        TabLang(9, 1) = "File path"
        TabLang(9, 2) = "Ruta del archivo"

        TabLang(10, 0) = "Chercher : Accès au fichier texte."
        TabLang(10, 1) = "Search : text file access"
        TabLang(10, 2) = "Buscar: acceso al archivo texto"

        TabLang(11, 0) = "Choisir une autre police valide"
        TabLang(11, 1) = "Choose another valid police"
        TabLang(11, 2) = "Elegir otra póliza válida"

        TabLang(12, 0) = "Clé d'activation"
        TabLang(12, 1) = "Activation Key"
        TabLang(12, 2) = "Clave de activación"

        TabLang(13, 0) = "Date et heure de début"
        TabLang(13, 1) = "Date and time of the beginning"
        TabLang(13, 2) = "Fecha y hora del comienzo"

        TabLang(14, 0) = "Date et heure de fin"
        TabLang(14, 1) = "Date and time of the end"
        TabLang(14, 2) = "Fecha y hora del final"

        TabLang(15, 0) = "Décimal"
        TabLang(15, 1) = "Decimal"
        TabLang(15, 2) = "Decimal"

        TabLang(16, 0) = "Défaut de saisie"
        TabLang(16, 1) = "Entry defect"
        TabLang(16, 2) = "Fallo de entrada"

        TabLang(17, 0) = "Défaut d'impression"
        TabLang(17, 1) = "Printing defect"
        TabLang(17, 2) = "Fallo de impresión"

        TabLang(18, 0) = "Demander une clé d'activation gratuite"
        TabLang(18, 1) = "Ask for activation key               "
        TabLang(18, 2) = "Solicitar clave de activación gratuita"

        ' Only the first five characters of this row reach the BtDurée caption in MajLang.
        TabLang(19, 0) = "Durée"
        TabLang(19, 1) = "Duration"
        TabLang(19, 2) = "Duración"

        TabLang(20, 0) = "Echapper"
        TabLang(20, 1) = "Escape"
        TabLang(20, 2) = "Escape"

        TabLang(21, 0) = "Echec de l'activation!"
        TabLang(21, 1) = "Activation failure"
        TabLang(21, 2) = "Fallo de activación"

        TabLang(22, 0) = "Effacer"
        TabLang(22, 1) = "Erase"
        TabLang(22, 2) = "Borrar"

        TabLang(23, 0) = "Erreur de saisie sur heure de début!"
        TabLang(23, 1) = "Typing error hour of the beginning"
        TabLang(23, 2) = "Fallo de entrada de la hora del comienzo"

        TabLang(24, 0) = "Erreur de saisie sur heure de fin!"
        TabLang(24, 1) = "Typing error hour of the end"
        TabLang(24, 2) = "Fallo de entrada de la hora del final"

        TabLang(25, 0) = "Essai N°1"
        TabLang(25, 1) = "Try N°1"
        TabLang(25, 2) = "Prueba Nº 1"

        TabLang(26, 0) = "Evaluation FENLANOR"
        TabLang(26, 1) = " FENLANOR Evaluation"
        TabLang(26, 2) = "Evaluación FENLANOR"

        TabLang(27, 0) = "Export"
        TabLang(27, 1) = "Export"
        TabLang(27, 2) = "Export"

        TabLang(28, 0) = "Fermer l'application?"
        TabLang(28, 1) = "Close the application?"
        TabLang(28, 2) = "¿Cerrar la aplicación?"

        TabLang(29, 0) = "Fichier texte FENLANOR"
        TabLang(29, 1) = "FENLANOR Text file "
        TabLang(29, 2) = "Fichero texto FENLANOR"

        TabLang(30, 0) = "Heure de début"
        TabLang(30, 1) = " Hour of the beginning"
        TabLang(30, 2) = "Hora del comienzo"

        TabLang(31, 0) = "Heure de fin"
        TabLang(31, 1) = " Hour of the end"
        TabLang(31, 2) = "Hora del final"

        TabLang(32, 0) = "Heures + centièmes"
        TabLang(32, 1) = " Hour + Hundredth"
        TabLang(32, 2) = "Horas + centésimos"

        TabLang(33, 0) = "Horaire"
        TabLang(33, 1) = "Schedule"
        TabLang(33, 2) = "Horario"

        TabLang(34, 0) = "Imprimante"
        TabLang(34, 1) = "Printer"
        TabLang(34, 2) = "Impresora"

        TabLang(35, 0) = "Imprimer"
        TabLang(35, 1) = "Print"
        TabLang(35, 2) = "Imprimir"

        TabLang(36, 0) = "Imprimer la liste"
        TabLang(36, 1) = "Print the list"
        TabLang(36, 2) = "Imprimir la lista"

        TabLang(37, 0) = "Imprimer la liste des calculs"
        TabLang(37, 1) = "Print calculations list"
        TabLang(37, 2) = "Imprimir la lista de los cálculos"

        TabLang(38, 0) = "Informations Version"
        TabLang(38, 1) = "Version Informations "
        TabLang(38, 2) = "Informaciones Versión"

        ' Row 39 captions FCal.BtIns and, with " FENLANOR" appended, becomes FTitre's title.
        TabLang(39, 0) = "Insérer un titre"
        TabLang(39, 1) = "Insert a title"
        TabLang(39, 2) = "Insertar un título"

        TabLang(40, 0) = "Le fichier sous C:\ n'existe pas! Voulez-vous le créer?"
        TabLang(40, 1) = "The file under c:\ does not exist!Do you want to create it?"
        TabLang(40, 2) = "El fichero bajo C:\ no existe! ¿Desea crearlo?"

        TabLang(41, 0) = "Mail vers contact@galvitor.example : double-clic"
        TabLang(41, 1) = "Mail to contact@galvitor.example : double click"
        TabLang(41, 2) = "Correo electrónico a contact@galvitor.example : doble clic"

        TabLang(42, 0) = "N° de série"
        TabLang(42, 1) = "Serial Number"
        TabLang(42, 2) = "N° de serie"

        TabLang(43, 0) = "Options d'impression"
        TabLang(43, 1) = "Printing options"
        TabLang(43, 2) = "Opciones de impresión"

        TabLang(44, 0) = "Ouvrir fichier Log"
        TabLang(44, 1) = "Open log file"
        TabLang(44, 2) = "Abrir fichero Log"

        TabLang(45, 0) = "Période d'essai terminée!"
        TabLang(45, 1) = "Trial period finished"
        TabLang(45, 2) = "¡Período de prueba finalizado!"

        TabLang(46, 0) = "Police"
        TabLang(46, 1) = "Police"
        TabLang(46, 2) = "Póliza"

        TabLang(47, 0) = "Quitter la calculatrice"
        TabLang(47, 1) = "Leave the calculator"
        TabLang(47, 2) = "Salir de la calculadora"

        TabLang(48, 0) = "Réalisation"
        TabLang(48, 1) = "Realisation"
        TabLang(48, 2) = "Realización"

        TabLang(49, 0) = "Réinitialiser la calculatrice"
        TabLang(49, 1) = "Reset the calculator"
        TabLang(49, 2) = "Reiniciar la calculadora"

        TabLang(50, 0) = "Retour arrière"
        TabLang(50, 1) = "Back return"
        TabLang(50, 2) = "Retroceder"

        TabLang(51, 0) = "Saisie Titre / Commentaire"
        TabLang(51, 1) = "Entry Title / Comment"
        TabLang(51, 2) = "Entrada título / Comentario"

        TabLang(52, 0) = "Sauvegarder la liste dans un fichier Texte"
        TabLang(52, 1) = "Save the list in a text file"
        TabLang(52, 2) = "Guardar la lista en un fichero Texto"

        TabLang(53, 0) = "Version d'évaluation gratuite V1.0"
        TabLang(53, 1) = "Free trial version V1.0"
        TabLang(53, 2) = "Versión de prueba gratuita V1.0"

        TabLang(54, 0) = "Voulez-vous effacer la liste?"
        TabLang(54, 1) = "Do you want to erase the list?"
        TabLang(54, 2) = "¿Desea borrar la lista?"

        ' Rows 55 and 56 are the short captions of BtEsc and BtClear; the full words in rows 20
        ' and 22 go into the tooltips of the same buttons.
        TabLang(55, 0) = "Ech."
        TabLang(55, 1) = "Esc."
        TabLang(55, 2) = "Esc."


        TabLang(56, 0) = "Eff."
        TabLang(56, 1) = "Clear"
        TabLang(56, 2) = "Bor."

        TabLang(57, 0) = "Heure"
        TabLang(57, 1) = "Hour"
        TabLang(57, 2) = "Hora"

        TabLang(58, 0) = "Date"
        TabLang(58, 1) = "Date"
        TabLang(58, 2) = "Fecha"

        TabLang(59, 0) = "Le lendemain"
        TabLang(59, 1) = "The next day"
        TabLang(59, 2) = "El día siguiente"

        TabLang(60, 0) = "Div. par zéro impossible!"
        TabLang(60, 1) = "Impossible div. by zero!"
        TabLang(60, 2) = "¡Div. por cero imposible!"

        TabLang(61, 0) = "Minutes"
        TabLang(61, 1) = "Minutes"
        TabLang(61, 2) = "Minutos"

    End Sub

    Public Sub MajLang()
        ' Langue is used unchanged as the column index, so it has to be 0, 1 or 2; any other value
        ' keeps the current flags and then fails at the first TabLang lookup with an index out of
        ' range.
        Dim I As Byte = My.Settings.Langue
        ' The flag on FCal.ImgLang and FClé.BtLang is the only part chosen by case; every other
        ' control just takes column I.
        Select Case I
            Case 0 'Français
                FCal.ImgLang.Image = My.Resources.Drapfrance
                FClé.BtLang.Image = My.Resources.Drapfrance
            Case 1 'Anglais
                FCal.ImgLang.Image = My.Resources.Drapanglais
                FClé.BtLang.Image = My.Resources.Drapanglais
            Case 2
                FCal.ImgLang.Image = My.Resources.Drapespagnol
                FClé.BtLang.Image = My.Resources.Drapespagnol
        End Select

        ' Forms are reached through their default instances, so setting these properties creates a
        ' form if it does not exist yet, and the text is already in place when that form is shown.
        With FCal
            ' These two tooltips show only the keyboard shortcut and are the same in every
            ' language.
            .LeToolTip.SetToolTip(.BtImp, "Ctrl + I")
            .LeToolTip.SetToolTip(.BtIns, "Ctrl + T")
            ' Two rows are joined with " : "; in English this gives "Erase : Reset the
            ' calculator".
            .LeToolTip.SetToolTip(.BtClear, TabLang(22, I) & " : " & TabLang(49, I))
            .LeToolTip.SetToolTip(.BtEsc, TabLang(20, I) & " : " & TabLang(4, I))
            ' A fixed "<= : " prefix is put before row 50, e.g. "<= : Retroceder" in Spanish.
            .LeToolTip.SetToolTip(.BtEff, "<= : " & TabLang(50, I))
            .LeToolTip.SetToolTip(.LabCE, TabLang(0, I))
            .LeToolTip.SetToolTip(.PbMail, TabLang(41, I))
            .LeToolTip.SetToolTip(.BtAide, TabLang(2, I))
            .LeToolTip.SetToolTip(.PbInfo, TabLang(38, I))
            .LeToolTip.SetToolTip(.BtDurée, TabLang(5, I))
            .LeToolTip.SetToolTip(.CbLog, TabLang(52, I))
            .BtImp.Text = TabLang(36, I)
            .BtIns.Text = TabLang(39, I)
            ' Mid keeps characters 1 to 5: "Durée" fits whole, while English gives "Durat" and
            ' Spanish "Durac".
            .BtDurée.Text = Mid(TabLang(19, I), 1, 5)
            .LabHCent.Text = TabLang(32, I)
            .LabCE.Text = TabLang(8, I)
            .BtEsc.Text = TabLang(55, I)
            .BtClear.Text = TabLang(56, I)
            .Text = TabLang(7, I)
            .LabMin.Text = TabLang(61, I)
        End With

        ' FImp's own print button takes the short row 35, while FCal.BtImp uses the longer row 36;
        ' the window title comes from row 37.
        With FImp
            .CadImp.Text = TabLang(43, I)
            .BtChoixImp.Text = TabLang(34, I)
            .BtImp.Text = TabLang(35, I)
            .BtPolice.Text = TabLang(46, I)
            .BtNul.Text = TabLang(3, I)
            .Text = TabLang(37, I)
        End With

        ' English gives the window title "Insert a title FENLANOR".
        With FTitre
            .CadTitre.Text = TabLang(51, I)
            .BtNul.Text = TabLang(3, I)
            .Text = TabLang(39, I) & " FENLANOR"
        End With

        ' Row 29 titles the file dialog; row 10 becomes the tooltip of its PbFic picture box.
        With FFichier
            .CadChem.Text = TabLang(9, I)
            .BtNul.Text = TabLang(3, I)
            .LeToolTip.SetToolTip(.PbFic, TabLang(10, I))
            .Text = TabLang(29, I)
        End With

        ' Heures and Dates take the one-word rows 57 and 58; the hour-only labels use rows 30 and
        ' 31, and the date-and-time labels rows 13 and 14.
        With FTemps
            .Heures.Text = TabLang(57, I)
            .Dates.Text = TabLang(58, I)
            .BtNul.Text = TabLang(3, I)
            .BtNulDH.Text = TabLang(3, I)
            .LabDeb.Text = TabLang(30, I)
            .LabFin.Text = TabLang(31, I)
            .LabDebDH.Text = TabLang(13, I)
            .LabFinDH.Text = TabLang(14, I)
            .Lab24h.Text = TabLang(59, I)
            .Text = TabLang(5, I)
        End With

        ' Rows 7 and 8 repeat here the texts already shown on FCal's title and LabCE, so both
        ' forms stay in step.
        With FClé
            .Gp1.Text = TabLang(48, I)
            .LabVersion1.Text = TabLang(7, I)
            .LabVersion2.Text = TabLang(53, I)
            .LabCap.Text = TabLang(8, I)
            .LabSN.Text = TabLang(42, I)
            .LabClé.Text = TabLang(12, I)
            .BtClé.Text = TabLang(18, I)
            .BtActiv.Text = TabLang(1, I)
            ' Same help tooltip, row 2, as FCal.BtAide.
            .LeToolTip.SetToolTip(.BtAide, TabLang(2, I))
            ' Row 12 serves as both the key label and, with " FENLANOR" added, the window title.
            .Text = TabLang(12, I) & " FENLANOR"
        End With

    End Sub

End Module
