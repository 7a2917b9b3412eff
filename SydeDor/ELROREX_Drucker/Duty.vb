' Serializable record tying a run to a departure time and a DutyShip. Its properties store values
' without any change tracking or notification.
Namespace ELROREX_Drucker
<Serializable()> Public Class Duty

    ''' <summary>
    ''' Stores the three values as given; none is checked for Nothing.
    ''' </summary>
    Sub New(ByVal circ As Circulation, ByVal depart As DateTime, ByVal ds As DutyShip)
        Me.circ = circ
        Me.depart = depart
        Me.ds = ds
    End Sub

    Private v_circ As Circulation
    Public Property circ() As Circulation
        Get
            Return v_circ
        End Get
        Set(ByVal value As Circulation)
            v_circ = value
        End Set
    End Property

    Private v_depart As DateTime
    Public Property depart() As DateTime
        Get
            Return v_depart
        End Get
        Set(ByVal value As DateTime)
            v_depart = value
        End Set
    End Property

    Private v_ds As DutyShip
    Public Property ds() As DutyShip
        Get
            Return v_ds
        End Get
        Set(ByVal value As DutyShip)
            v_ds = value
        End Set
    End Property



End Class
End Namespace
