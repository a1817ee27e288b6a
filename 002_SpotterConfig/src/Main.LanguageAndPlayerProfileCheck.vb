Imports System.ComponentModel
Imports System.Globalization

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Language"

    ''' <summary>
    ''' Lists the native name of each culture that has a language file in SpotterAddon\Languages,
    ''' of the current UI culture and of en-US, the built-in resources' own, and selects the
    ''' current one. Selecting raises cboLanguage_SelectedIndexChanged, which acts only once the
    ''' form is created.
    ''' </summary>
    Private Sub FillLanguageCombo()
        Dim sLanguagesPath As String = AppStartupPath & SpotterAddonFolder & LanguagesFolder

        cboLanguage.Items.Clear()
        For Each culture As CultureInfo In CultureInfo.GetCultures(CultureTypes.AllCultures)
            If culture.Name = My.Settings.UICulture Or culture.Name = "en-US" Or My.Computer.FileSystem.FileExists(sLanguagesPath & "\" & culture.Name & LanguageFileExtension) Then
                cboLanguage.Items.Add(culture.NativeName)
            End If
        Next
        cboLanguage.SelectedIndex = cboLanguage.FindStringExact(New CultureInfo(My.Settings.UICulture).NativeName)
    End Sub

    ''' <summary>
    ''' Applies Main's resources of the current UI culture again to the form and, by name, to
    ''' every control in it. Custom message rows and NumericLeftRight controls load their own.
    ''' </summary>
    Private Sub MyInitializeComponent(ByVal oParent As Control)
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(Main))

        If oParent Is Me Then
            Me.SuspendLayout()
            resources.ApplyResources(Me, "$this")
        End If
        For Each oControl As Control In oParent.Controls
            If TypeOf oControl Is CustomMessage Then
                CType(oControl, CustomMessage).ChangeUICulture()
            ElseIf TypeOf oControl Is NumericLeftRight Then
                CType(oControl, NumericLeftRight).ChangeUICulture()
            Else
                resources.ApplyResources(oControl, oControl.Name)
                MyInitializeComponent(oControl)
            End If
        Next
        If oParent Is Me Then Me.ResumeLayout(True)
    End Sub

#End Region

    ''' <summary>
    ''' The in-game spotter box writes Sound Detail as "2" or "0". Any other value is offered the
    ''' fix, unless bIgnoreProfile is set or the don't-ask-again box was ticked in this session.
    ''' </summary>
    Private Sub CheckPLRFileForSpotterValues(ByVal plr As IniFile, ByVal bIgnoreProfile As Boolean)
        Dim sSoundDetail As String = plr.GetString("Sound Options", "Sound Detail", "")

        If sSoundDetail <> "2" And sSoundDetail <> "0" And Not bIgnoreProfile And Not CustomToolTip.bIgnoreProfile Then
            CustomToolTip.lblTitle.Text = My.Resources.messages.mb_Title
            CustomToolTip.lblMessage.Text = My.Resources.messages.mb_PLRInvalidValues
            ' CustomToolTip ends the dialog through its DialogResult and keeps its flags readable.
            CustomToolTip.ShowDialog()
            If CustomToolTip.bModifyProfile Then
                plr.WriteString("Sound Options", "Sound Detail", IIf(chkISISpotter.Checked, """2""", """0"""))
                MessageBox.Show(My.Resources.messages.mb_PLRChangeSuccessfull, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

End Class
