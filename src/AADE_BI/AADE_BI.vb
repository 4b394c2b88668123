' Maps a web service's XML response onto plain data classes that XmlSerializer can read into
' objects and write back. The response type holds a result wrapper, which holds one result record.
' That record gathers an optional call_seq_id, an error record, an afm_called_by record, a basic
' record and an array of activity entries. The classes only store values: each setter saves its
' value and then raises PropertyChanged with the property's name, so handlers also see assignments
' the serializer makes while reading. Nullable value members that may be left out are paired with
' a Boolean ...Specified property that decides whether the element is written at all.
Imports System.Xml.Serialization

Namespace AADE_BI

    ''' <summary>
    ''' Describes one activity entry; in this file it appears only as an item of the result record's
    ''' firm_act_tab array. The XmlType namespace places this type, and by default its child
    ''' elements, in the record namespace that the first five classes share. DebuggerStepThrough
    ''' makes the debugger step over these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2")>
    Public Class rg_ws_public2_firm_act_rtType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing store for firm_act_code. Nothing here means the element was absent or nil, and
        ''' this value is kept apart from the Specified flag below, so the two can disagree.
        ''' </summary>
        Private firm_act_codeField As System.Nullable(Of Decimal)

        ''' <summary>
        ''' Companion flag that XmlSerializer reads through firm_act_codeSpecified. When it is
        ''' False, the firm_act_code element is not written even if a value is set. When reading,
        ''' the serializer sets it True once the element is present.
        ''' </summary>
        Private firm_act_codeFieldSpecified As Boolean

        Private firm_act_descrField As String

        Private firm_act_kindField As String

        Private firm_act_kind_descrField As String

        ''' <summary>
        ''' IsNullable lets a Nothing value be written as an element marked xsi:nil instead of being
        ''' dropped. Order 0 makes it the first child written. Once one member carries an Order,
        ''' XmlSerializer requires every serialized member of the class to carry one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=0)>
        Public Property firm_act_code() As System.Nullable(Of Decimal)
            Get
                Return Me.firm_act_codeField
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                Me.firm_act_codeField = value
                Me.RaisePropertyChanged("firm_act_code")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer finds it by its name, so
        ''' renaming it or firm_act_code breaks the pairing. Example: value 5 with this flag False
        ''' writes nothing, while Nothing with it True writes a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property firm_act_codeSpecified() As Boolean
            Get
                Return Me.firm_act_codeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.firm_act_codeFieldSpecified = value
                Me.RaisePropertyChanged("firm_act_codeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Strings need no Specified flag: with IsNullable True, a Nothing string is written as a
        ''' nil element and an empty string as an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=1)>
        Public Property firm_act_descr() As String
            Get
                Return Me.firm_act_descrField
            End Get
            Set(ByVal value As String)
                Me.firm_act_descrField = value
                Me.RaisePropertyChanged("firm_act_descr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=2)>
        Public Property firm_act_kind() As String
            Get
                Return Me.firm_act_kindField
            End Get
            Set(ByVal value As String)
                Me.firm_act_kindField = value
                Me.RaisePropertyChanged("firm_act_kind")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=3)>
        Public Property firm_act_kind_descr() As String
            Get
                Return Me.firm_act_kind_descrField
            End Get
            Set(ByVal value As String)
                Me.firm_act_kind_descrField = value
                Me.RaisePropertyChanged("firm_act_kind_descr")
            End Set
        End Property

        ''' <summary>
        ''' One event serves every property of the class. Handlers get the property name, including
        ''' the Specified suffix when a flag changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Called at the end of each setter, after the field is stored, so a handler that reads the
        ''' property sees the new value. There is no comparison with the old value, so assigning the
        ''' same value raises the event again. RaiseEvent does nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds the record reached through the result record's basic_rec. Its seventeen serialized
    ''' properties are written in Order 0 to 16. Only the two dates carry Specified flags, because
    ''' every other member is a String that can hold Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2")>
    Public Class rg_ws_public2_basic_rtType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Kept as text rather than a number, so leading zeros in the XML value survive a round
        ''' trip unchanged.
        ''' </summary>
        Private afmField As String

        Private doyField As String

        Private doy_descrField As String

        Private i_ni_flag_descrField As String

        Private deactivation_flagField As String

        Private deactivation_flag_descrField As String

        Private firm_flag_descrField As String

        Private onomasiaField As String

        Private commer_titleField As String

        Private legal_status_descrField As String

        Private postal_addressField As String

        Private postal_address_noField As String

        ''' <summary>
        ''' Also text, so codes with leading zeros or letters are stored exactly as received.
        ''' </summary>
        Private postal_zip_codeField As String

        Private postal_area_descriptionField As String

        ''' <summary>
        ''' Backing store for regist_date; once serialized, only the calendar date remains, as the
        ''' DataType on the property requires.
        ''' </summary>
        Private regist_dateField As System.Nullable(Of Date)

        Private regist_dateFieldSpecified As Boolean

        Private stop_dateField As System.Nullable(Of Date)

        Private stop_dateFieldSpecified As Boolean

        Private normal_vat_system_flagField As String

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=0)>
        Public Property afm() As String
            Get
                Return Me.afmField
            End Get
            Set(ByVal value As String)
                Me.afmField = value
                Me.RaisePropertyChanged("afm")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=1)>
        Public Property doy() As String
            Get
                Return Me.doyField
            End Get
            Set(ByVal value As String)
                Me.doyField = value
                Me.RaisePropertyChanged("doy")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=2)>
        Public Property doy_descr() As String
            Get
                Return Me.doy_descrField
            End Get
            Set(ByVal value As String)
                Me.doy_descrField = value
                Me.RaisePropertyChanged("doy_descr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=3)>
        Public Property i_ni_flag_descr() As String
            Get
                Return Me.i_ni_flag_descrField
            End Get
            Set(ByVal value As String)
                Me.i_ni_flag_descrField = value
                Me.RaisePropertyChanged("i_ni_flag_descr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=4)>
        Public Property deactivation_flag() As String
            Get
                Return Me.deactivation_flagField
            End Get
            Set(ByVal value As String)
                Me.deactivation_flagField = value
                Me.RaisePropertyChanged("deactivation_flag")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=5)>
        Public Property deactivation_flag_descr() As String
            Get
                Return Me.deactivation_flag_descrField
            End Get
            Set(ByVal value As String)
                Me.deactivation_flag_descrField = value
                Me.RaisePropertyChanged("deactivation_flag_descr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=6)>
        Public Property firm_flag_descr() As String
            Get
                Return Me.firm_flag_descrField
            End Get
            Set(ByVal value As String)
                Me.firm_flag_descrField = value
                Me.RaisePropertyChanged("firm_flag_descr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=7)>
        Public Property onomasia() As String
            Get
                Return Me.onomasiaField
            End Get
            Set(ByVal value As String)
                Me.onomasiaField = value
                Me.RaisePropertyChanged("onomasia")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=8)>
        Public Property commer_title() As String
            Get
                Return Me.commer_titleField
            End Get
            Set(ByVal value As String)
                Me.commer_titleField = value
                Me.RaisePropertyChanged("commer_title")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=9)>
        Public Property legal_status_descr() As String
            Get
                Return Me.legal_status_descrField
            End Get
            Set(ByVal value As String)
                Me.legal_status_descrField = value
                Me.RaisePropertyChanged("legal_status_descr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=10)>
        Public Property postal_address() As String
            Get
                Return Me.postal_addressField
            End Get
            Set(ByVal value As String)
                Me.postal_addressField = value
                Me.RaisePropertyChanged("postal_address")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=11)>
        Public Property postal_address_no() As String
            Get
                Return Me.postal_address_noField
            End Get
            Set(ByVal value As String)
                Me.postal_address_noField = value
                Me.RaisePropertyChanged("postal_address_no")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=12)>
        Public Property postal_zip_code() As String
            Get
                Return Me.postal_zip_codeField
            End Get
            Set(ByVal value As String)
                Me.postal_zip_codeField = value
                Me.RaisePropertyChanged("postal_zip_code")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=13)>
        Public Property postal_area_description() As String
            Get
                Return Me.postal_area_descriptionField
            End Get
            Set(ByVal value As String)
                Me.postal_area_descriptionField = value
                Me.RaisePropertyChanged("postal_area_description")
            End Set
        End Property

        ''' <summary>
        ''' DataType date writes the value as an xsd:date, so the time of day is dropped. For
        ''' example, a value of some day at 14:30 is written as that day alone, and reading it back
        ''' gives midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=True, Order:=14)>
        Public Property regist_date() As System.Nullable(Of Date)
            Get
                Return Me.regist_dateField
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.regist_dateField = value
                Me.RaisePropertyChanged("regist_date")
            End Set
        End Property

        ''' <summary>
        ''' Must be True for regist_date to be written. Code that fills this object by hand has to
        ''' set it together with the date, while deserialization sets it when the element appears.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property regist_dateSpecified() As Boolean
            Get
                Return Me.regist_dateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.regist_dateFieldSpecified = value
                Me.RaisePropertyChanged("regist_dateSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Same date handling as regist_date. The two are independent, so a record may carry either
        ''' date, both or neither.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=True, Order:=15)>
        Public Property stop_date() As System.Nullable(Of Date)
            Get
                Return Me.stop_dateField
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.stop_dateField = value
                Me.RaisePropertyChanged("stop_date")
            End Set
        End Property

        ''' <summary>
        ''' Governs only stop_date; setting regist_dateSpecified has no effect on this flag.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property stop_dateSpecified() As Boolean
            Get
                Return Me.stop_dateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.stop_dateFieldSpecified = value
                Me.RaisePropertyChanged("stop_dateSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Last element, at Order 16. A new member needs an Order that matches the element sequence
        ''' in the XML it must read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=16)>
        Public Property normal_vat_system_flag() As String
            Get
                Return Me.normal_vat_system_flagField
            End Get
            Set(ByVal value As String)
                Me.normal_vat_system_flagField = value
                Me.RaisePropertyChanged("normal_vat_system_flag")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same pattern as the activity class: one event for all properties, raised after every
        ''' assignment, with no equality check.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds the record reached through the result record's afm_called_by_rec. It has five strings
    ''' and one date in Order 0 to 5, and only as_on_date needs a Specified flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2")>
    Public Class rg_ws_public2_afm_called_by_rtType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private token_usernameField As String

        Private token_afmField As String

        Private token_afm_fullnameField As String

        Private afm_called_byField As String

        Private afm_called_by_fullnameField As String

        Private as_on_dateField As System.Nullable(Of Date)

        Private as_on_dateFieldSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=0)>
        Public Property token_username() As String
            Get
                Return Me.token_usernameField
            End Get
            Set(ByVal value As String)
                Me.token_usernameField = value
                Me.RaisePropertyChanged("token_username")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=1)>
        Public Property token_afm() As String
            Get
                Return Me.token_afmField
            End Get
            Set(ByVal value As String)
                Me.token_afmField = value
                Me.RaisePropertyChanged("token_afm")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=2)>
        Public Property token_afm_fullname() As String
            Get
                Return Me.token_afm_fullnameField
            End Get
            Set(ByVal value As String)
                Me.token_afm_fullnameField = value
                Me.RaisePropertyChanged("token_afm_fullname")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=3)>
        Public Property afm_called_by() As String
            Get
                Return Me.afm_called_byField
            End Get
            Set(ByVal value As String)
                Me.afm_called_byField = value
                Me.RaisePropertyChanged("afm_called_by")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=4)>
        Public Property afm_called_by_fullname() As String
            Get
                Return Me.afm_called_by_fullnameField
            End Get
            Set(ByVal value As String)
                Me.afm_called_by_fullnameField = value
                Me.RaisePropertyChanged("afm_called_by_fullname")
            End Set
        End Property

        ''' <summary>
        ''' Like the dates in the basic record, it is written as an xsd:date with the time dropped,
        ''' and only while as_on_dateSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=True, Order:=5)>
        Public Property as_on_date() As System.Nullable(Of Date)
            Get
                Return Me.as_on_dateField
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.as_on_dateField = value
                Me.RaisePropertyChanged("as_on_date")
            End Set
        End Property

        ''' <summary>
        ''' Deserialization sets this True whenever an as_on_date element is read, even a nil one,
        ''' so Nothing with a True flag round-trips as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property as_on_dateSpecified() As Boolean
            Get
                Return Me.as_on_dateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.as_on_dateFieldSpecified = value
                Me.RaisePropertyChanged("as_on_dateSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raised after each assignment, so a handler may see as_on_date change before its
        ''' Specified flag does.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds an error_code and error_descr pair and is the type of the result record's error_rec.
    ''' Both members are strings that may be written as nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2")>
    Public Class gen_ws_error_rtType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private error_codeField As String

        Private error_descrField As String

        ''' <summary>
        ''' Kept as text, so whatever code the response carries is stored as-is without parsing or
        ''' range checks.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=0)>
        Public Property error_code() As String
            Get
                Return Me.error_codeField
            End Get
            Set(ByVal value As String)
                Me.error_codeField = value
                Me.RaisePropertyChanged("error_code")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=1)>
        Public Property error_descr() As String
            Get
                Return Me.error_descrField
            End Get
            Set(ByVal value As String)
                Me.error_descrField = value
                Me.RaisePropertyChanged("error_descr")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Gathers one complete result: call_seq_id, error_rec, afm_called_by_rec, basic_rec and
    ''' firm_act_tab, in Order 0 to 4. Any child record absent from the XML stays Nothing after
    ''' reading, so callers must test each one before use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2")>
    Public Class rg_ws_public2_result_rtType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nullable Decimal paired with the flag below, in the same way as firm_act_code: the value
        ''' and whether it is written are set separately.
        ''' </summary>
        Private call_seq_idField As System.Nullable(Of Decimal)

        Private call_seq_idFieldSpecified As Boolean

        Private error_recField As gen_ws_error_rtType

        Private afm_called_by_recField As rg_ws_public2_afm_called_by_rtType

        Private basic_recField As rg_ws_public2_basic_rtType

        Private firm_act_tabField() As rg_ws_public2_firm_act_rtType

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=0)>
        Public Property call_seq_id() As System.Nullable(Of Decimal)
            Get
                Return Me.call_seq_idField
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                Me.call_seq_idField = value
                Me.RaisePropertyChanged("call_seq_id")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property call_seq_idSpecified() As Boolean
            Get
                Return Me.call_seq_idFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.call_seq_idFieldSpecified = value
                Me.RaisePropertyChanged("call_seq_idSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Without IsNullable, a Nothing record is simply left out of the output rather than
        ''' written as nil, and an absent element leaves the property Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property error_rec() As gen_ws_error_rtType
            Get
                Return Me.error_recField
            End Get
            Set(ByVal value As gen_ws_error_rtType)
                Me.error_recField = value
                Me.RaisePropertyChanged("error_rec")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property afm_called_by_rec() As rg_ws_public2_afm_called_by_rtType
            Get
                Return Me.afm_called_by_recField
            End Get
            Set(ByVal value As rg_ws_public2_afm_called_by_rtType)
                Me.afm_called_by_recField = value
                Me.RaisePropertyChanged("afm_called_by_rec")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property basic_rec() As rg_ws_public2_basic_rtType
            Get
                Return Me.basic_recField
            End Get
            Set(ByVal value As rg_ws_public2_basic_rtType)
                Me.basic_recField = value
                Me.RaisePropertyChanged("basic_rec")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray wraps all entries in one firm_act_tab element, with each entry written as an
        ''' item child. IsNullable False on the items means no entry is written as nil. An empty
        ''' array gives an empty wrapper, while a Nothing array gives no wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4),
         System.Xml.Serialization.XmlArrayItemAttribute("item", IsNullable:=False)>
        Public Property firm_act_tab() As rg_ws_public2_firm_act_rtType()
            Get
                Return Me.firm_act_tabField
            End Get
            Set(ByVal value As rg_ws_public2_firm_act_rtType())
                ' Only replacing the whole array raises PropertyChanged here. Changing an entry in
                ' place raises nothing on this object, though each entry raises its own event when
                ' one of its properties is set.
                Me.firm_act_tabField = value
                Me.RaisePropertyChanged("firm_act_tab")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Top-level response object, placed in the service namespace rather than the record namespace.
    ''' It has a single member, so the path to the data is result, then rg_ws_public2_result_rtType,
    ''' then the records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2Service")>
    Public Class rgWsPublic2AfmMethodResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private resultField As rgWsPublic2AfmMethodResponseTypeResult

        ''' <summary>
        ''' No IsNullable, so a Nothing result is omitted when writing, and a response read without
        ''' this element leaves it Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property result() As rgWsPublic2AfmMethodResponseTypeResult
            Get
                Return Me.resultField
            End Get
            Set(ByVal value As rgWsPublic2AfmMethodResponseTypeResult)
                Me.resultField = value
                Me.RaisePropertyChanged("result")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' AnonymousType True means this class has no named schema type of its own. It serves as the
    ''' inline type of the response's result element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://rgwspublic2/RgWsPublic2Service")>
    Public Class rgWsPublic2AfmMethodResponseTypeResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private rg_ws_public2_result_rtTypeField As rg_ws_public2_result_rtType

        ''' <summary>
        ''' The namespace override puts this child element in the record namespace, not the service
        ''' namespace of its parent. Without it, the serializer would look for the child in the
        ''' wrong namespace, and this property would stay Nothing after reading.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2", Order:=0)>
        Public Property rg_ws_public2_result_rtType() As rg_ws_public2_result_rtType
            Get
                Return Me.rg_ws_public2_result_rtTypeField
            End Get
            Set(ByVal value As rg_ws_public2_result_rtType)
                Me.rg_ws_public2_result_rtTypeField = value
                Me.RaisePropertyChanged("rg_ws_public2_result_rtType")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same single-event pattern as the other classes. A handler attached here sees only when
        ''' the whole result record is replaced, not changes inside it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
