Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' My.Resources: the texts of the weighing form (WeightEntryForm), read from My/Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Quarolio_et_Tics.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property FontNameGlobal() As String
            Get
                Return ResourceManager.GetString("FontNameGlobal")
            End Get
        End Property

        Friend ReadOnly Property DateTimePickerFormatDateSeulement() As String
            Get
                Return ResourceManager.GetString("DateTimePickerFormatDateSeulement")
            End Get
        End Property

        Friend ReadOnly Property TxtNonRenseigne() As String
            Get
                Return ResourceManager.GetString("TxtNonRenseigne")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsAddMsg() As String
            Get
                Return ResourceManager.GetString("TxtPoidsAddMsg")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsMsgDate() As String
            Get
                Return ResourceManager.GetString("TxtPoidsMsgDate")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsMsgIJ() As String
            Get
                Return ResourceManager.GetString("TxtPoidsMsgIJ")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsMsgbjtOb() As String
            Get
                Return ResourceManager.GetString("TxtPoidsMsgbjtOb")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsMsgVigile() As String
            Get
                Return ResourceManager.GetString("TxtPoidsMsgVigile")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsMens() As String
            Get
                Return ResourceManager.GetString("TxtPoidsMens")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsLab0() As String
            Get
                Return ResourceManager.GetString("TxtPoidsLab0")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsLab1() As String
            Get
                Return ResourceManager.GetString("TxtPoidsLab1")
            End Get
        End Property

        Friend ReadOnly Property TxtTmplTaillePoidsV() As String
            Get
                Return ResourceManager.GetString("TxtTmplTaillePoidsV")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsLab2() As String
            Get
                Return ResourceManager.GetString("TxtPoidsLab2")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsLab3b() As String
            Get
                Return ResourceManager.GetString("TxtPoidsLab3b")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsLab4() As String
            Get
                Return ResourceManager.GetString("TxtPoidsLab4")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsLab5() As String
            Get
                Return ResourceManager.GetString("TxtPoidsLab5")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsLab6() As String
            Get
                Return ResourceManager.GetString("TxtPoidsLab6")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsLab8() As String
            Get
                Return ResourceManager.GetString("TxtPoidsLab8")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsV4() As String
            Get
                Return ResourceManager.GetString("TxtPoidsV4")
            End Get
        End Property

        Friend ReadOnly Property TxtPoidsV3() As String
            Get
                Return ResourceManager.GetString("TxtPoidsV3")
            End Get
        End Property
    End Module
End Namespace
