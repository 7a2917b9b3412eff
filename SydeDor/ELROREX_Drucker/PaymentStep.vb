Namespace ELROREX_Drucker
<Serializable()> _
Public Class PaymentStep

    Private ent As Enterprise
    Private v_endstation As Integer
    Private v_paymentstep As Integer
    Private v_startstation As Integer
    Private v_modified As Boolean

    ''' <summary>
    ''' Initialize a new PaymentStep
    ''' </summary>
    ''' <param name="infoline">A String which describes the paymentstep</param>
    ''' <param name="enterprise">The enterprise in which the PaymentStep is inside</param>
    Public Sub New(ByVal infoline As String, ByVal enterprise As Enterprise)
        ent = enterprise
        Dim data() As String = infoline.Split(";")
        startstation = CInt(data(0))
        endstation = CInt(data(1))
        paymentstep = CInt(data(2))
        modified = False
    End Sub

    ''' <summary>
    ''' Initialize a new PaymentStep
    ''' </summary>
    ''' <param name="start">First stationnumber</param>
    ''' <param name="halt">Last stationnumber</param>
    ''' <param name="pmstep">Stepnumber</param>
    ''' <param name="enterprise">The enterprise in which the PaymentStep is inside</param>
    Public Sub New(ByVal start As Integer, ByVal halt As Integer, ByVal pmstep As Integer, ByVal enterprise As Enterprise)
        ent = enterprise
        startstation = start
        endstation = halt
        paymentstep = pmstep
        modified = True
    End Sub

    ''' <summary>
    ''' Generates a String out of the PaymentStep data
    ''' </summary>
    ''' <returns>Returns a String containing all data which is important to load the payment steps</returns>
    Public Overrides Function ToString() As String
        Return startstation & ";" & endstation & ";" & paymentstep
    End Function

    Public Property endstation() As Integer
        Get
            Return v_endstation
        End Get
        Set(ByVal value As Integer)
            v_endstation = value
            modified = True
        End Set
    End Property

    Public Property paymentstep() As Integer
        Get
            Return v_paymentstep
        End Get
        Set(ByVal value As Integer)
            v_paymentstep = value
            ent.generateTicketCosts()
            modified = True
        End Set
    End Property

    Public Property startstation() As Integer
        Get
            Return v_startstation
        End Get
        Set(ByVal value As Integer)
            v_startstation = value
            modified = True
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets if this PaymentStep is modified and unsaved.
    ''' </summary>
    ''' <returns>Returns or sets if this PaymentStep is modified and unsaved.</returns>
    Public Property modified() As Boolean
        Get
            Return v_modified
        End Get
        Set(ByVal value As Boolean)
            v_modified = value
        End Set
    End Property
End Class
End Namespace
