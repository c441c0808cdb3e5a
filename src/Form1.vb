''' <summary>
''' Reads blood gas values (pH, CO2, HCO3) and serum and urine electrolytes from text boxes. It
''' names the primary acid-base disorder and any second disorder, writing the finding to resultbox
''' and the expected compensation values to commentbox. Button2_Click does all the work through
''' numbered labels and GoTo, keeping its findings in form-level fields; dif holds a code for the
''' disorder found and, when nonzero, enables the diff button. diff_Click relies on a prior
''' Button2_Click: it reads that code to fill Form3's heading and differential list, then shows
''' Form3 and hides this form. Button1 switches to Form2 and Button3 closes the form.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Form-level Object fields are late bound and keep their values between clicks. dif carries
    ''' the disorder code from Button2_Click to diff_Click: 0 none, 1 respiratory alkalosis, 2 and 3
    ''' chloride-resistant and chloride-responsive metabolic alkalosis, 4 respiratory acidosis, 5
    ''' high gap acidosis, 6 and 7 normal gap acidosis with a positive or negative urine gap, and 10
    ''' urine values not given.
    ''' </summary>
    Dim result, phase, xaph, xcph, absa, absc, xbic, xco2, ag, uag, cbic, hph, hhph, dif As Object

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Hiding rather than closing keeps this form's entries and results.
        Form2.Show()
        Me.Hide()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label1_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.ParentChanged

    End Sub

    Private Sub na_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles na.TextChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Reset first so a normal or invalid result cannot open the differentials, nor a normal
        ' gap show the corrected HCO3, of a previous run.
        diff.Enabled = False
        commentbox.Text = ""
        dif = 0
        cbic = 0
        ' An entry that is blank or not a number cannot be converted: it is an invalid entry.
        On Error GoTo 900

        ' Henderson-Hasselbalch pH from the entries; Int truncates HCO3 and CO2 for this check
        ' only. Example: HCO3 24 and CO2 40 give 6.1 + log10(24 / 1.2) = 7.40.
        hph = 6.1 + Math.Log10(Int(hco3.Text) / (0.03 * Int(co2.Text)))
        ' When hh is ticked, an entered pH more than 0.05 from the calculated one, in either
        ' direction, is rejected before any classification; pH 7.50 against a calculated 7.40
        ' fails.
        If hh.Checked = True Then
            hhph = ph.Text - hph
            If (hhph < 0) Then
                hhph = hhph * -1
            End If
            If (hhph > 0.05) Then
                result = "Invalid entry according to Handerson-HasselBalch equation"
                GoTo 10000
            End If

        End If


        ' Text values are compared as numbers. A high pH goes to a respiratory cause when CO2 is
        ' low, otherwise to a metabolic one when HCO3 is high, and is invalid with neither. A low
        ' pH is split at label 200. pH 7.35 to 7.45 inclusive is normal whatever CO2 and HCO3 are.
        If ph.Text > 7.45 Then
            If co2.Text < 35 Then
                GoTo 500
            ElseIf hco3.Text > 26 Then
                GoTo 0
            Else
                GoTo 900
            End If
        ElseIf ph.Text < 7.35 Then
            GoTo 200
        Else
            GoTo 150
        End If

500:    result = "respiratory alkalosis"
        dif = 1
        ' Expected pH for acute change (0.08 per 10 mmHg) and chronic change (0.03 per 10 mmHg);
        ' the nearer one sets the phase, and a tie counts as acute. Example: CO2 30 gives 7.48 and
        ' 7.43, so pH 7.46 is 0.02 from acute and 0.03 from chronic, making it acute.
        xaph = ((40 - co2.Text) / 10 * 0.08) + 7.4
        xcph = ((40 - co2.Text) / 10 * 0.03) + 7.4
        If (ph.Text - xaph > 0) Then
            absa = ph.Text - xaph
        Else
            absa = (ph.Text - xaph) * -1
        End If
        If ph.Text - xcph > 0 Then
            absc = ph.Text - xcph
        Else
            absc = (ph.Text - xcph) * -1
        End If
        If (absa > absc) Then
            phase = "Chronic "
        Else
            phase = "Acute "


        End If
        result = phase + result
        If phase = "Acute " Then
            ' Expected HCO3 falls 2.5 per 10 mmHg when acute or 5 when chronic, so CO2 30 gives
            ' 21.5 or 19. A measured HCO3 more than 2 away marks a second metabolic disorder;
            ' within 2 it is treated as compensation.
            xbic = 24 - ((40 - co2.Text) / 10 * 2.5)
        Else
            xbic = 24 - ((40 - co2.Text) / 10 * 5)
        End If
        commentbox.Text = "Expected HCO3: " + Str(xbic)
        If (hco3.Text - xbic) > 2 Then
            result = result + " with concomittent metabolic alkalosis"
            GoTo 10000
        End If
        If (hco3.Text - xbic) < -2 Then
            result = result + " with concomittent metabolic acidosis"
        Else
            result = result + " partially compensated by metabolic acidosis"
        End If
        GoTo 10000

0:      result = "Metabolic Alkalosis"
        ' Urine chloride above 15 picks the chloride-resistant list, any other nonzero value the
        ' responsive one, and 0 marks urine data as not given. A blank box fails conversion and
        ' ends as an invalid entry.
        If (Int(ucl.Text) > 15) Then
            dif = 2
        ElseIf (Int(ucl.Text) <> 0) Then
            dif = 3

        Else
            dif = 10

        End If
        ' Expected CO2 rises 0.7 per unit of HCO3 above 24, so HCO3 34 gives 47. Below 55, a CO2
        ' from 45 up to but not including 49 counts as compensation, lower as respiratory
        ' alkalosis and higher as acidosis; 55 or more is always respiratory acidosis.
        xco2 = 40 + ((hco3.Text - 24) * 0.7)
        If (co2.Text < 55) Then
            If (((xco2 - co2.Text) <= 2) And ((xco2 - co2.Text > -2))) Then
                result = result + " partialy compensated by respiratory acidosis"

            Else

                If (xco2 > co2.Text) Then
                    result = result + " with concomittent respiratory alkalosis"

                Else
                    result = result + " with concomitent respiratory acidosis"

                End If


            End If

        Else
            result = result + " with concomittent respiratory acidosis"


        End If
        commentbox.Text = "Expected CO2: " + Str(xco2) + " (max CO2 55)"
        GoTo 10000

200:    If (co2.Text > 45) Then
            GoTo 300
        ElseIf hco3.Text < 22 Then
            GoTo 400
        Else
            GoTo 900
        End If

300:    result = "respiratory Acidosis"
        dif = 4
        ' Mirrors the alkalosis branch: expected pH drops 0.08 (acute) or 0.03 (chronic) per 10
        ' mmHg above 40, and the nearer value sets the phase. CO2 60 gives 7.24 and 7.34.
        xaph = 7.4 - (((co2.Text - 40) / 10) * 0.08)
        xcph = 7.4 - (((co2.Text - 40) / 10) * 0.03)
        If (ph.Text - xaph > 0) Then
            absa = ph.Text - xaph
        Else
            absa = (ph.Text - xaph) * -1
        End If
        If (ph.Text - xcph > 0) Then
            absc = ph.Text - xcph
        Else
            absc = (ph.Text - xcph) * -1
        End If

        If (absa > absc) Then
            phase = "Chronic "
        Else
            phase = "Acute "


        End If
        result = phase + result
        If (phase = "Acute ") Then
            ' Expected HCO3 rises 1 (acute) or 3.5 (chronic) per 10 mmHg, so CO2 60 gives 26 or
            ' 31.
            xbic = 24 + (((co2.Text - 40) / 10) * 1)
        Else
            xbic = 24 + (((co2.Text - 40) / 10) * 3.5)
        End If
        commentbox.Text = "Expected HCO3: " + Str(xbic)
        If phase = "Acute " Then
            commentbox.Text = commentbox.Text + " (maximum HCO3 30)"
        Else
            commentbox.Text = commentbox.Text + " (maximum HCO3 55)"
        End If
        ' HCO3 above the ceiling for the phase, 30 acute or 55 chronic, is reported as metabolic
        ' alkalosis whatever the expected value. Only below the ceiling does the 2-unit band
        ' around the expected value decide.
        If ((hco3.Text > 30) And (phase = "Acute ")) Then
            result = result + " wih concomittent metabolic alkalosis"
            GoTo 10000
        End If
        If ((hco3.Text > 55) And (phase = "Chronic ")) Then
            result = result + " with concomittent metabolic alkalosis"
            GoTo 10000
        End If
        If (hco3.Text - xbic) > 2 Then
            result = result + " with concomittent metabolic alkalosis"
        ElseIf (hco3.Text - xbic) < -2 Then
            result = result + " with concomittent metabolic acidosis"
        Else
            result = result + " partially compensated by metabolic alkalosis"
        End If
        GoTo 10000
400:    xco2 = 40 - (24 - hco3.Text) * 1.3

        ' Expected CO2 was set just above as 40 minus 1.3 per unit of HCO3 below 24, so HCO3 14
        ' gives 27. The serum anion gap is Na minus HCO3 and Cl, and the urine gap is UNa plus UK
        ' minus UCl, each entry truncated by Int. A blank box ends as an invalid entry.
        ag = Int(na.Text) - (Int(hco3.Text) + Int(cl.Text))
        uag = Int(una.Text) + Int(uk.Text) - Int(ucl.Text)
        result = "Metabolic Acidosis "
        ' A gap above 14 picks the high-gap list. Otherwise the sign of the urine gap chooses, and
        ' a urine gap of exactly 0, as with all urine boxes at 0, is reported as urine data not
        ' given.
        If (ag > 14) Then
            dif = 5
        ElseIf (uag > 0) Then
            dif = 6
        ElseIf (uag < 0) Then
            dif = 7
        Else
            dif = 10
        End If

        If (ag > 14) Then
            result = "Hight Anion Gap Metabolic Acidosis"
        Else
            result = "Normal Anion Gap Metabolic Acidosis"
        End If
        If (ag > 14) Then
            ' Corrected HCO3 adds back the gap above 12. Example: Na 140, HCO3 10 and Cl 100 give
            ' a gap of 30 and 10 + 18 = 28; that is above 27, so an added metabolic alkalosis is
            ' reported, while a value below 20 would mean an added non-gap acidosis.
            cbic = hco3.Text + (ag - 12)
        End If

        ' cbic is set only for a gap above 14, so only such a gap is compared. Otherwise it stays 0
        ' from the reset above.
        If cbic > 27 Then
            result = result + " with concomittent metabolic alkalosis"
        ElseIf (ag > 14) And (cbic < 20) Then
            result = result + " with concomittent non-anion gap metabolic acidosis"
        End If

        ' CO2 more than 4 from the expected value, either way, marks a second respiratory
        ' disorder.
        If co2.Text > (xco2 + 4) Then
            result = result + " with concomittent respiratory acidosis"
        ElseIf (co2.Text < (xco2 - 4)) Then
            result = result + " with concomittent respiratory alkalosis"
        Else
            result = result + " partially compensated by respiratory alkalosis"
        End If
        commentbox.Text = "Expected CO2: " + Str(xco2) + " Anion Gap: " + Str(ag)
        ' A gap of exactly 14 gets neither the urine gap note nor a corrected HCO3; the corrected
        ' value prints as 0 for any gap not above 14.
        If ag < 14 Then
            If uag > 0 Then
                commentbox.Text = commentbox.Text + " with positive urine anion gap"
            ElseIf uag < 0 Then
                commentbox.Text = commentbox.Text + " with negative urine anion gap"
            End If
        End If

        If (ag > 14) Then
            cbic = hco3.Text + (ag - 12)
        End If
        commentbox.Text = commentbox.Text + " ,Corrected HCO3 :" + Str(cbic)

        GoTo 10000
150:    result = " Essentially normal ABG"
        GoTo 10000
900:    result = "Invalid Entry"
10000:  If dif <> 0 Then
            ' Every path ends here, including an error jump to label 900.
            diff.Enabled = True
        End If
        resultbox.Text = result
    End Sub

    Private Sub hco3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hco3.TextChanged

    End Sub

    Private Sub cl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cl.TextChanged

    End Sub

    Private Sub Label6_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label11_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub commentbox_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub uk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uk.TextChanged

    End Sub

    Private Sub Label9_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.ParentChanged

    End Sub

    Private Sub Label8_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.ParentChanged

    End Sub

    Private Sub diff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles diff.Click

        ' Each code fills both of Form3's boxes. A code not listed, such as 0, leaves Form3's text
        ' as it was.
        If (dif = 1) Then
            Form3.ddx.Text = " 1.Hypoxemia ( pneumonia, pulmonary embolism, atelectasis, high-altitude living ) 2.Drugs( salicylates, xanthines, progesterone, epinephrine, thyroxine, nicotine) 3.CNS( tumor, stroke, trauma, infections ) 4.Psychogenic hyperventilation (anxiety, hydteria ) 5.Hepatic Encephalopathy 6.Gram-negative sepsis 7. Hyponatremia 8.Sudden recovery from metabolic acidosis 9.Assisted ventilation"
        End If
        If (dif = 1) Then
            Form3.md.Text = "Respiratory alkalosis"
        End If

        If (dif = 2) Then
            Form3.md.Text = "Metabolic alkalosis, Cl-resistant"
        End If
        If (dif = 2) Then
            Form3.ddx.Text = "1.Hyperadrenocorticoid states (Cushing syndrome, primary hyperaldosteronism, secondary mineralocorticoidism [licorice, chewing tobacco] 2.Hypomagnesemia 3.Hypokalemia 4.Bartter's syndrome"
        End If

        If (dif = 3) Then
            Form3.md.Text = "Metabolic alkalosis, Cl-responsive"
        End If
        If (dif = 3) Then
            Form3.ddx.Text = "1.Vomiting 2.NGT suction, 3.Diuretics 4.Posthypercapnic alkalosis 5.Stool losses (laxative abuse, cystic fibrosis, villous adenoma) 6.Massive blood transfusion 7.Exogenous alkali administration"
        End If

        If (dif = 10) Then
            Form3.md.Text = "Incomplete Entry"
        End If
        If (dif = 10) Then
            Form3.ddx.Text = ""
        End If

        If (dif = 4) Then
            Form3.md.Text = "Respiratory acidosis"
        End If
        If (dif = 4) Then
            Form3.ddx.Text = "1.Pulmonary disease( COPD, severe pneumonia, pulmonary edema, interstitial fibrosis ) 2.Airway obstruction (foreign body, severe bronchospasm, laryngospasm) 3.Thoracic cage disorders (pneumothorax, flail chest, kyphoscoliosis) 4.Defect in muscle of respiration (myasthenia gravis, hypokalemia, muscular dystrophy) 5.Defect in preipheral nervous system (AML, Guillain-Barre, botulism, tetanus, organophosphate poisoning, spinal cord injury) 6.Depression of respiratory center (anesthesia, narcotics, sedatives, vertebral artery embolism, increased ICP) 7. failure of mechanical ventilation"
        End If
        If (dif = 5) Then
            Form3.md.Text = "High AG metabolic acidosis"
        End If
        If (dif = 5) Then
            Form3.ddx.Text = "1.Lactic acidosis 2.Ketoacidosis (DM, alcoholic) 3.Uremia 4. Ingestion of toxins (paraldehyde, methanol, salicylate, ethylene glycol) 5.High-fat diet (mild acidosis)"
        End If

        If (dif = 6) Then
            Form3.md.Text = "Normal AG metabolic acidosis with +ve urine AG"
        End If
        If (dif = 6) Then
            Form3.ddx.Text = "Positive urine AG suggests selective aldosterone deficiency.... Other differentials of normal AG Metabolic acidosis are: RTA, Carbonic anhudrase inhibitors(acetazolamide), dilutional acidosis(rapid infusion of Bicarbonate free isotonic saline), ingestion of exogenous acids( ammonium chloride, methionine, cystine, calcium chloride), Drugs (amiloride, triamtrene, spironolactone, beta blockers)"
        End If


        If (dif = 7) Then
            Form3.md.Text = "Normal AG metabolic acidosis with -ve urine AG"
        End If
        If (dif = 7) Then
            Form3.ddx.Text = "Negaive urine AG suggests gastrointestinal loss of bicarbonate.... Other differentials of normal AG Metabolic acidosis are: diarrhea, pancreatic fistula, Ileostomy, ureterosigmoidostomy)"
        End If

        ' Form3 is the default instance, so the text just written is what it shows. Hiding this
        ' form keeps dif and the entries.
        Form3.Show()
        Me.Hide()


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Close()
    End Sub
End Class
