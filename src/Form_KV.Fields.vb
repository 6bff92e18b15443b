Partial Public Class Form_KV

    Dim gotov As Boolean = False 'готовность к работе (все файлы на месте)
    ''' <summary>
    ''' Field initializers run before the constructor body and so before InitializeComponent. This
    ''' object is created while every control field is still Nothing, so its construction must not
    ''' depend on the form's controls.
    ''' </summary>
    Dim Access_BD As New Class_access_bd
    ''' <summary>
    ''' In VB the bound is the last index, not the count, so each array holds 1001 elements, indices
    ''' 0 to 1000. UInteger entries cannot hold negative sizes.
    ''' </summary>
    Dim arr_du_standart(1000) As UInteger
    Dim arr_kvu_standart(1000) As Double
    Private Sub sreda_sost_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sreda_sost.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Any code that reads or sets controls must come after InitializeComponent; before it the
    ''' control fields are Nothing and their handlers are not attached.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
