' TicketCost holds one price-table entry: a ticket name, a payment step and a cost, built from or
' written back to a semicolon-separated line. Each property setter raises the modified flag, and
' setting that flag notifies the owning Enterprise through priceChanged, so any edit reports a
' price change.
#Region "ELROREX-Drucker"

Namespace ELROREX_Drucker

#Region "Preistabelle Einträge"

    <Serializable()> _
Public Class TicketCost
        ''' <summary>
        ''' Both constructors assign ent before any property setter runs, so the priceChanged notice
        ''' from each setter reaches the owner.
        ''' </summary>
        Dim ent As Enterprise

        Public Sub New(ByVal infoline As String, ByVal enterprise As Enterprise)

            ent = enterprise
            Dim fields() As String

            ' The line needs at least three fields, name;step;cost. Fewer fields throw
            ' IndexOutOfRangeException, and a non-numeric step or cost makes CInt or CDbl throw.
            fields = infoline.Split(";"c)
            ticketname = fields(0)
            paymentstep = CInt(fields(1))
            cost = CDbl(fields(2))
        End Sub
        Public Sub New(ByVal ticketname As String, ByVal pmstep As Integer, ByVal enterprise As Enterprise)

            ent = enterprise
            Me.ticketname = ticketname
            Me.paymentstep = pmstep
            ' A new entry starts with cost -1, so ToString writes, for example, "Adult;2;-1".
            cost = -1
            modified = True
        End Sub

        Public Overrides Function ToString() As String

            ' The field order matches the parsing constructor, so "Day;3;2.5" round-trips. CDbl
            ' and Double-to-string both use the current culture.
            Return ticketname & ";" & paymentstep & ";" & cost
        End Function
        Private v_cost As Double
        Public Property cost() As Double
            Set(ByVal value As Double)
                v_cost = value
                modified = True
            End Set
            Get
                Return v_cost
            End Get
        End Property
        Private v_paymentstep As Integer
        Public Property paymentstep() As Integer
            Set(ByVal value As Integer)
                v_paymentstep = value
                modified = True
            End Set
            Get
                Return v_paymentstep
            End Get
        End Property
        Private v_ticketname As String
        Public Property ticketname() As String
            Set(ByVal value As String)
                v_ticketname = value
                modified = True
            End Set
            Get
                Return v_ticketname
            End Get
        End Property
        Private v_modified As Boolean
        Public Property modified() As Boolean
            Set(ByVal value As Boolean)
                v_modified = value
                Try
                    ' Exceptions from priceChanged, including one from a Nothing ent, are
                    ' swallowed. Setting modified to False also notifies.
                    ent.priceChanged()
                Catch ex As Exception
                End Try
            End Set
            Get
                Return v_modified
            End Get
        End Property

    End Class
#End Region

End Namespace

#End Region
