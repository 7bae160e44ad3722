Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("RalteZo.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property data0() As String
            Get
                Return ResourceManager.GetString("data0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data1() As String
            Get
                Return ResourceManager.GetString("data1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data10() As String
            Get
                Return ResourceManager.GetString("data10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data11() As String
            Get
                Return ResourceManager.GetString("data11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data12() As String
            Get
                Return ResourceManager.GetString("data12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data13() As String
            Get
                Return ResourceManager.GetString("data13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data2() As String
            Get
                Return ResourceManager.GetString("data2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data3() As String
            Get
                Return ResourceManager.GetString("data3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data4() As String
            Get
                Return ResourceManager.GetString("data4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data5() As String
            Get
                Return ResourceManager.GetString("data5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data6() As String
            Get
                Return ResourceManager.GetString("data6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data7() As String
            Get
                Return ResourceManager.GetString("data7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data8() As String
            Get
                Return ResourceManager.GetString("data8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property data9() As String
            Get
                Return ResourceManager.GetString("data9", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
