Imports System.Windows.Forms ' for CheckBox controls, RadioButton controls, ProgressBar and Label

''' <summary>
''' Module members are shared program-wide, and every array below is allocated the first time any
''' member of this module is accessed.
''' </summary>
Public Module Variables 'DEFINIZIONE DI TUTTE LE VARIABILI GLOBALI pubbliche

    ''' <summary>
    ''' VB bounds are inclusive, so New Single(1000) gives 1001 elements, indices 0 to 1000.
    ''' </summary>
    Public x As Single() = New Single(1000) {} 'Vettore ausiliario delle coordinate x degli assi della rappresentazione grafica di una traccia

    Public y As Single() = New Single(1000) {} 'Vettore ausiliario delle coordinate y degli assi della rappresentazione grafica di una traccia

    ''' <summary>
    ''' Holds 20001 samples, indices 0 to 20000.
    ''' </summary>
    Public dati(20000) As Single

    Public X_s(20000) As Single

    Public codice As Integer 'Vettore contenente il numero di geofoni configurati all''ACQ da Z (normalmente quelli s pi  vicini in ordine di numero)

    Public Geofoni As Integer 'Numero di geofoni selezionati per il running -> dovrebbe essere un vettore, perch  ogni canale pu  avere diverso numero di geofoni

    Public Abilitaz_unita() As Boolean = New Boolean(256) {}

    Public Fs As Integer 'Frequenza di campionamento dell'ADC in Hz, assegnata in acquisizione

    Public Fs_running As Integer 'Frequenza di campionamento dell'ADC media in Hz, assegnata in running

    Public Ts As Single 'Intervallo di campionamento dell''ADC in s

    Public N_samples As Long 'Numero di campioni acquisiti per traccia o canale

    Public N_samples_running As Integer 'Numero di campioni acquisiti per traccia o canale in running

    ''' <summary>
    ''' Holds 3842 slots; each stays Nothing until a CheckBox is assigned to it.
    ''' </summary>
    Public unita() As CheckBox = New CheckBox(3841) {} 'vettore di CheckBox contenente tutte le unit  di rice.

    Public unita_TRG() As RadioButton = New RadioButton(24) {}  'Array dei radiobutton per la scelta dell'unit  di ricezione su cui inviare il comando "Test Trigger"

    Public Num_sch_master As String 'Conterr  il numero seriale univoco dello scheda master da dover poter riprogrammare per ruotare il Time Gate

    ''' <summary>
    ''' Holds 61 slots, indices 0 to 60.
    ''' </summary>
    Public Trigger_points() As RadioButton = New RadioButton(60) {} ' Array di Radiobutton contenenti i 50 punti di trigger di 62,5 us

    Public trigger_type As Integer 'Tipo di trigger: 1 forma d'onda di 1 impulso a 20 KHz (Trigger pilota da samba), 0 attesa del triggering per qualsiasi forma d'onda (perch  futuro standard francese 125 Hz)

    Public Npre As Integer 'Numero di campioni prima del trigger

    Public ext_trigger As Integer 'Trigger forzato a 1 o a 0: impulso forzato non si effettua

    Public dati_ricevuti As Boolean 'Stato dei dati ricevuti da scheda Master

    Public delta_trigger As Single

    Public x_f(20000) As Single

    Public Table_shot(96, 20000) As Single 'Ultimo colpo di ogni canale, come mostra_cond lo somma in stacking

    Public ALT As Boolean

    ''' <summary>
    ''' Holds 33 bytes, indices 0 to 32.
    ''' </summary>
    Public Data(32) As Byte 'Vettore dati da trasmettere

    Public Barra_variata As Boolean 'Varia di stato (da true a False e viceversa) quando l'utente varia lo scorrevole dei geofoni di ricezione

    Public dist_tra_geofoni As Single 'Distanza tra geofono e geofono adiacente

    Public shot_pos As Single 'Posizione dello shot rispetto al geofono n1

    Public vbatt As Single

    Public Time_expired As Boolean

    ''' <summary>
    ''' Holds 11 coefficients, indices 0 to 10, the same count as Acoeff.
    ''' </summary>
    Public Bcoeff(10) As Single

    Public Acoeff(10) As Single

    Public Memorizzazione_altezza_Form_Unit_TRG As Integer

    Public gain As Single

    Public traccia_spettro As Integer

    Public app_path As String

    Public N_grafico As Long

    Public comando As Byte

    Public colore As Integer

    Public N_bytes_da_ricevere As Integer

    ''' <summary>
    ''' Integer division gives 32768 \ 2 = 16384, so f, g, Re and Im each hold 16385 points.
    ''' </summary>
    Public f(32768 \ 2) As PointF

    Public g(32768 \ 2) As PointF

    Public graph_ampl As Single

    Public N_unita As Integer

    Public Pre_campioni As Long

    Public N_spettro As Integer

    Public Stacking As Boolean

    ''' <summary>
    ''' Holds 3842 slots, the same count as unita; each stays Nothing until a ProgressBar is
    ''' assigned.
    ''' </summary>
    Public V_batt() As ProgressBar = New ProgressBar(3841) {}

    Public distanza() As Label = New Label(64) {}

    Public max_largh_stato_batt As Integer

    Public num_unit() As Label = New Label(256) {}

    Public unit_pos() As Single = New Single(256) {}

    Public Re(32768 \ 2) As Single

    Public Im(32768 \ 2) As Single

    Public TRG_corr_16000 As Integer

    Public TRG_corr_8000 As Integer

    Public TRG_corr_4000 As Integer

    Public TRG_corr_2000 As Integer

    Public TRG_corr_1000 As Integer

    Public TRG_corr_500 As Integer

    Public TRG_corr_250 As Integer

    Public TRG_corr_125 As Integer

    ''' <summary>
    ''' Holds 257 × 500001 = 128,500,257 Singles, about 514 MB, allocated at module initialization.
    ''' </summary>
    Public Table_trg(256, 500000) As Single

    ''' <summary>
    ''' Holds 50001 bytes, indices 0 to 50000.
    ''' </summary>
    Public data_rx(50000) As Byte

    Public posizione_trg As Integer

    Public Num_bytes As Integer

    Public Esito_Read_Nbytes As Integer

    ''' <summary>
    ''' Holds 257 slots; each stays Nothing until a TextBox is assigned.
    ''' </summary>
    Public Geofono(256) As TextBox

    Public offset(256) As Single 'Array contenente gli offset delle varie tracce

    Public Progress_sequence As String 'String recante il testo dell'etichetta di controllo dello stato corrente del programma

    Public attesa As Integer 'Variabile di settaggio dello stato d'attesa perch  potrebbe cambiare nel futuro in caso di variazione della potenza di calcolo del processore della tua macchina

    Public no_filter As Boolean 'Se 1 non applica alcun filtro ai dati ricevuti

    Public Unita_errata As Integer

    Public num_ACQ As Integer

    Public TRG_offset As Integer

    Public Background_color As Integer

    Public Grid As Boolean

    Public line_color As Integer

    Public fattore_scala As Single

    Public siamo_in_running As Boolean

    Public dati_caricati As Boolean

    Public graph_y_offset As Integer

    Public altezza_grafico As Integer

    Public reg_curs As Integer

    Public cursor_setting As Boolean

    Public tipo_grafico As Integer

    Public vai As Boolean

    Public traccia As Integer

    Public traccia_percorso As String

    Public shot_inv As Integer

    Public inizio_unit As Integer

    Public interv_unit As Single

    Public fine_unit As Integer

    Public geofoni_prec As Integer

    Public max_num_geofoni As Integer

    Public frequenza_RX As Integer

    Public spettro_running As Boolean

    Public N_acquisizioni As Integer

    Public fase(256) As Integer

    Public nome_file_passivo As String

    Public SN As Boolean

    Public language As Integer 'Lingua dei messaggi: 0 inglese


End Module
