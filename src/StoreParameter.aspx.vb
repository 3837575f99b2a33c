' Lets a user view and edit supplier evaluation scoring bands for four criteria, coded CP, DL, QA
' and RK, each with four rows of a from value, a to value and a weightage. On the first request
' Page_Load calls LoadParameters, which pulls all bands from the business layer and copies them
' into sixteen groups of three inputs. The save button reads the same inputs back in the same type
' and slot order and hands all sixteen entries to the business layer in one call. The two fields
' are created anew for each request, because ASP.NET builds a new page instance every time.
Imports Cylaza.Sysatro.CAS.Domain
Imports Cylaza.Sysatro.CAS.Core
Imports System.Reflection
Imports System.Web

Partial Class Store_StoreParameter
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Helper used for the session check, for writing the log file and for sending ShowError script
    ''' calls to the browser.
    ''' </summary>
    Private _genFun As New GenFunction
    ''' <summary>
    ''' Business-layer object that both reads and saves the bands; load and save must agree on the
    ''' type codes used here.
    ''' </summary>
    Private _storeBLL As New PharmacyStoreBLL

    ''' <summary>
    ''' Fills the inputs from the stored bands. Each type's rows are picked with DataTable.Select by
    ''' its code, and the order of the rows Select returns decides which row lands in slot One
    ''' through Four. Each type needs at least four rows: with only three, reading index 3 throws,
    ''' the catch logs it and shows an error, and inputs not yet reached keep their markup values.
    ''' </summary>
    Private Sub LoadParameters()
        Try
            Dim dtblPara As DataTable = _storeBLL.LoadSupplyerEvaluationParameters
            ' An empty table skips every assignment without error, leaving all inputs at their
            ' markup defaults.
            If dtblPara.Rows.Count > 0 Then
                Dim _drow() As DataRow = dtblPara.Select("VMC_TYPE='CP'")
                ' Any rows beyond the fourth for a type are ignored; only indexes 0 to 3 are read.
                txtCrToOne.Value = _drow(0)("VMN_RANGETO")
                txtCrFromOne.Value = _drow(0)("VMN_RANGEFROM")
                txtCrWeightageOne.Value = _drow(0)("VMN_WEIGHTAGE")


                txtCrToTwo.Value = _drow(1)("VMN_RANGETO")
                txtCrFromTwo.Value = _drow(1)("VMN_RANGEFROM")
                txtCrWeightageTwo.Value = _drow(1)("VMN_WEIGHTAGE")

                txtCrToThree.Value = _drow(2)("VMN_RANGETO")
                txtCrFromThree.Value = _drow(2)("VMN_RANGEFROM")
                txtCrWeightageThree.Value = _drow(2)("VMN_WEIGHTAGE")

                txtCrToFour.Value = _drow(3)("VMN_RANGETO")
                txtCrFromFour.Value = _drow(3)("VMN_RANGEFROM")
                txtCrWeightageFour.Value = _drow(3)("VMN_WEIGHTAGE")

                ' The same array variable is reused for each type; a type with no rows gives an
                ' empty array, so index 0 throws and the fill stops here.
                _drow = dtblPara.Select("VMC_TYPE='DL'")
                txtDvToOne.Value = _drow(0)("VMN_RANGETO")
                txtDvFromOne.Value = _drow(0)("VMN_RANGEFROM")
                txtDvWeightageOne.Value = _drow(0)("VMN_WEIGHTAGE")


                txtDvToTwo.Value = _drow(1)("VMN_RANGETO")
                txtDvFromTwo.Value = _drow(1)("VMN_RANGEFROM")
                txtDvWeightageTwo.Value = _drow(1)("VMN_WEIGHTAGE")

                txtDvToThree.Value = _drow(2)("VMN_RANGETO")
                txtDvFromThree.Value = _drow(2)("VMN_RANGEFROM")
                txtDvWeightageThree.Value = _drow(2)("VMN_WEIGHTAGE")

                txtDvToFour.Value = _drow(3)("VMN_RANGETO")
                txtDvFromFour.Value = _drow(3)("VMN_RANGEFROM")
                txtDvWeightageFour.Value = _drow(3)("VMN_WEIGHTAGE")

                _drow = dtblPara.Select("VMC_TYPE='QA'")
                txtQAToOne.Value = _drow(0)("VMN_RANGETO")
                txtQAFromOne.Value = _drow(0)("VMN_RANGEFROM")
                txtQAWeightageOne.Value = _drow(0)("VMN_WEIGHTAGE")


                txtQAToTwo.Value = _drow(1)("VMN_RANGETO")
                txtQAFromTwo.Value = _drow(1)("VMN_RANGEFROM")
                txtQAWeightageTwo.Value = _drow(1)("VMN_WEIGHTAGE")

                txtQAToThree.Value = _drow(2)("VMN_RANGETO")
                txtQAFromThree.Value = _drow(2)("VMN_RANGEFROM")
                txtQAWeightageThree.Value = _drow(2)("VMN_WEIGHTAGE")

                txtQAToFour.Value = _drow(3)("VMN_RANGETO")
                txtQAFromFour.Value = _drow(3)("VMN_RANGEFROM")
                txtQAWeightageFour.Value = _drow(3)("VMN_WEIGHTAGE")

                _drow = dtblPara.Select("VMC_TYPE='RK'")
                txtRKToOne.Value = _drow(0)("VMN_RANGETO")
                txtRKFromOne.Value = _drow(0)("VMN_RANGEFROM")
                txtRKWeightageOne.Value = _drow(0)("VMN_WEIGHTAGE")


                txtRKToTwo.Value = _drow(1)("VMN_RANGETO")
                txtRKFromTwo.Value = _drow(1)("VMN_RANGEFROM")
                txtRKWeightageTwo.Value = _drow(1)("VMN_WEIGHTAGE")

                txtRKToThree.Value = _drow(2)("VMN_RANGETO")
                txtRKFromThree.Value = _drow(2)("VMN_RANGEFROM")
                txtRKWeightageThree.Value = _drow(2)("VMN_WEIGHTAGE")

                txtRKToFour.Value = _drow(3)("VMN_RANGETO")
                txtRKFromFour.Value = _drow(3)("VMN_RANGEFROM")
                txtRKWeightageFour.Value = _drow(3)("VMN_WEIGHTAGE")
            End If
        Catch ex As Exception
            ' Logs the method name, the message and the requested URL, then tells the user through
            ' a client script; the exception is not rethrown, so the catch in Page_Load never sees
            ' it.
            _genFun.AddToLogFile("Method : " + MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFun.RunScript(Me, "ShowError('Error','Error On Load Parameters');", False)
        End Try
    End Sub


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The session check runs on every request, before any data is read or saved.
        _genFun.CheckSession()
        ' Only the first request fills the inputs; on postback they hold the posted form values,
        ' and reloading here would overwrite what the user typed before the click handler, which
        ' runs after Page_Load, reads them.
        If Not (Page.IsPostBack) Then
            Try
                LoadParameters()
            Catch ex As Exception
                ' Handles only what escapes LoadParameters, which already traps its own
                ' exceptions.
                _genFun.AddToLogFile("Method : " + MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
                _genFun.RunScript(Me, "ShowError('Error','Error On Page Load');", False)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds sixteen entries in the fixed order CP, DL, QA, RK, each with slots One to Four, and
    ''' saves them together. There is no Try here, so a failing conversion or save call raises past
    ''' this handler.
    ''' </summary>
    Protected Sub btSaveCommonParameters_Click(sender As Object, e As EventArgs) Handles btSaveCommonParameters.Click
        Dim lstPara As New System.Collections.Generic.List(Of StoreSupplyerEvalParametersMaster)
        ' The hidden field must hold exactly the text true; any other value, including an empty
        ' one, makes the click do nothing and show nothing.
        If hdntriggerbtnOrnot.Value = "true" Then
            Dim _paraCore As StoreSupplyerEvalParametersMaster
            ' A new instance is needed for each entry because the list stores references; reusing
            ' one object would leave sixteen references holding only the last values.
            _paraCore = New StoreSupplyerEvalParametersMaster
            ' Input text is assigned to the entry properties as is; how it is converted depends on
            ' their declared types.
            _paraCore.ToVal = txtCrToOne.Value
            _paraCore.FromVal = txtCrFromOne.Value
            _paraCore.Type = "CP"
            _paraCore.WeitageVal = txtCrWeightageOne.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtCrToTwo.Value
            _paraCore.FromVal = txtCrFromTwo.Value
            _paraCore.Type = "CP"
            _paraCore.WeitageVal = txtCrWeightageTwo.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtCrToThree.Value
            _paraCore.FromVal = txtCrFromThree.Value
            _paraCore.Type = "CP"
            _paraCore.WeitageVal = txtCrWeightageThree.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtCrToFour.Value
            _paraCore.FromVal = txtCrFromFour.Value
            _paraCore.Type = "CP"
            _paraCore.WeitageVal = txtCrWeightageFour.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtDvToOne.Value
            _paraCore.FromVal = txtDvFromOne.Value
            _paraCore.Type = "DL"
            _paraCore.WeitageVal = txtDvWeightageOne.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtDvToTwo.Value
            _paraCore.FromVal = txtDvFromTwo.Value
            _paraCore.Type = "DL"
            _paraCore.WeitageVal = txtDvWeightageTwo.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtDvToThree.Value
            _paraCore.FromVal = txtDvFromThree.Value
            _paraCore.Type = "DL"
            _paraCore.WeitageVal = txtDvWeightageThree.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtDvToFour.Value
            _paraCore.FromVal = txtDvFromFour.Value
            _paraCore.Type = "DL"
            _paraCore.WeitageVal = txtDvWeightageFour.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtQAToOne.Value
            _paraCore.FromVal = txtQAFromOne.Value
            _paraCore.Type = "QA"
            _paraCore.WeitageVal = txtQAWeightageOne.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtQAToTwo.Value
            _paraCore.FromVal = txtQAFromTwo.Value
            _paraCore.Type = "QA"
            _paraCore.WeitageVal = txtQAWeightageTwo.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtQAToThree.Value
            _paraCore.FromVal = txtQAFromThree.Value
            _paraCore.Type = "QA"
            _paraCore.WeitageVal = txtQAWeightageThree.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtQAToFour.Value
            _paraCore.FromVal = txtQAFromFour.Value
            _paraCore.Type = "QA"
            _paraCore.WeitageVal = txtQAWeightageFour.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtRKToOne.Value
            _paraCore.FromVal = txtRKFromOne.Value
            _paraCore.Type = "RK"
            _paraCore.WeitageVal = txtRKWeightageOne.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtRKToTwo.Value
            _paraCore.FromVal = txtRKFromTwo.Value
            _paraCore.Type = "RK"
            _paraCore.WeitageVal = txtRKWeightageTwo.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtRKToThree.Value
            _paraCore.FromVal = txtRKFromThree.Value
            _paraCore.Type = "RK"
            _paraCore.WeitageVal = txtRKWeightageThree.Value
            lstPara.Add(_paraCore)

            _paraCore = New StoreSupplyerEvalParametersMaster
            _paraCore.ToVal = txtRKToFour.Value
            _paraCore.FromVal = txtRKFromFour.Value
            _paraCore.Type = "RK"
            _paraCore.WeitageVal = txtRKWeightageFour.Value
            lstPara.Add(_paraCore)
            ' The Boolean result only chooses the message, Info on success and Warning otherwise;
            ' both go through the same ShowError script function.
            If _storeBLL.SaveSupplyerEvaluationParameters(lstPara) Then
                _genFun.RunScript(Me, "ShowError('Info','Data Updated');", False)
            Else
                _genFun.RunScript(Me, "ShowError('Warning','Error,Unable to Update Data ');", False)
            End If
        End If
    End Sub
End Class
