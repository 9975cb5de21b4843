Option Strict On
Option Explicit On


Partial Public Class controles_equ_pop_registrarParametros

    '''<summary>
    '''ort_variables1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ort_variables1 As Global.samm_componentes.controles_ort_ort_variables
End Class
