Imports System.Xml.Serialization
Imports System.ServiceModel


Namespace hesapi
    
    ''' <summary>
    ''' XmlSerializer reads and writes each member by its name, so every name must match the
    ''' service's schema text exactly, case included. Renaming a member changes what is sent, and
    ''' incoming text that matches no member makes deserialization fail with an
    ''' InvalidOperationException. The integer values come from position, starting at 0 for dcaa.
    ''' Adding or reordering members leaves the XML unchanged but shifts any value stored or cast as
    ''' a number. An unassigned field of this type holds 0, which is dcaa, so the enum alone cannot
    ''' mean "no window code". AnonymousType:=true maps it to a type declared inline in the schema
    ''' rather than a named one. The namespace must stay the same as the service's for the names to
    ''' match on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_windowWindow_code
        
        '''<remarks/>
        dcaa
        
        '''<remarks/>
        dcab
        
        '''<remarks/>
        dcaw
        
        '''<remarks/>
        dpeaab
        
        '''<remarks/>
        dpeaaw
        
        '''<remarks/>
        dpeaw
        
        '''<remarks/>
        dseaa
        
        '''<remarks/>
        dseaaw
        
        '''<remarks/>
        dseab
        
        '''<remarks/>
        dseaw
        
        '''<remarks/>
        dtaa
        
        '''<remarks/>
        dtab
        
        '''<remarks/>
        dtaw
        
        '''<remarks/>
        scna
        
        '''<remarks/>
        scnw
        
        '''<remarks/>
        stna
        
        '''<remarks/>
        stnw
        
        '''<remarks/>
        thmabw
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_windowWindow_method
        
        '''<remarks/>
        code
        
        '''<remarks/>
        custom
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_wallWall_assembly_code
        
        '''<remarks/>
        ewwf00wo
        
        '''<remarks/>
        ewwf03wo
        
        '''<remarks/>
        ewwf07wo
        
        '''<remarks/>
        ewwf11wo
        
        '''<remarks/>
        ewwf13wo
        
        '''<remarks/>
        ewwf15wo
        
        '''<remarks/>
        ewwf19wo
        
        '''<remarks/>
        ewwf21wo
        
        '''<remarks/>
        ewwf00st
        
        '''<remarks/>
        ewwf03st
        
        '''<remarks/>
        ewwf07st
        
        '''<remarks/>
        ewwf11st
        
        '''<remarks/>
        ewwf13st
        
        '''<remarks/>
        ewwf15st
        
        '''<remarks/>
        ewwf19st
        
        '''<remarks/>
        ewwf21st
        
        '''<remarks/>
        ewwf00vi
        
        '''<remarks/>
        ewwf03vi
        
        '''<remarks/>
        ewwf07vi
        
        '''<remarks/>
        ewwf11vi
        
        '''<remarks/>
        ewwf13vi
        
        '''<remarks/>
        ewwf15vi
        
        '''<remarks/>
        ewwf19vi
        
        '''<remarks/>
        ewwf21vi
        
        '''<remarks/>
        ewwf00al
        
        '''<remarks/>
        ewwf03al
        
        '''<remarks/>
        ewwf07al
        
        '''<remarks/>
        ewwf11al
        
        '''<remarks/>
        ewwf13al
        
        '''<remarks/>
        ewwf15al
        
        '''<remarks/>
        ewwf19al
        
        '''<remarks/>
        ewwf21al
        
        '''<remarks/>
        ewwf00br
        
        '''<remarks/>
        ewwf03br
        
        '''<remarks/>
        ewwf07br
        
        '''<remarks/>
        ewwf11br
        
        '''<remarks/>
        ewwf13br
        
        '''<remarks/>
        ewwf15br
        
        '''<remarks/>
        ewwf19br
        
        '''<remarks/>
        ewwf21br
        
        '''<remarks/>
        ewps00wo
        
        '''<remarks/>
        ewps03wo
        
        '''<remarks/>
        ewps07wo
        
        '''<remarks/>
        ewps11wo
        
        '''<remarks/>
        ewps13wo
        
        '''<remarks/>
        ewps15wo
        
        '''<remarks/>
        ewps19wo
        
        '''<remarks/>
        ewps21wo
        
        '''<remarks/>
        ewps00st
        
        '''<remarks/>
        ewps03st
        
        '''<remarks/>
        ewps07st
        
        '''<remarks/>
        ewps11st
        
        '''<remarks/>
        ewps13st
        
        '''<remarks/>
        ewps15st
        
        '''<remarks/>
        ewps19st
        
        '''<remarks/>
        ewps21st
        
        '''<remarks/>
        ewps00vi
        
        '''<remarks/>
        ewps03vi
        
        '''<remarks/>
        ewps07vi
        
        '''<remarks/>
        ewps11vi
        
        '''<remarks/>
        ewps13vi
        
        '''<remarks/>
        ewps15vi
        
        '''<remarks/>
        ewps19vi
        
        '''<remarks/>
        ewps21vi
        
        '''<remarks/>
        ewps00al
        
        '''<remarks/>
        ewps03al
        
        '''<remarks/>
        ewps07al
        
        '''<remarks/>
        ewps11al
        
        '''<remarks/>
        ewps13al
        
        '''<remarks/>
        ewps15al
        
        '''<remarks/>
        ewps19al
        
        '''<remarks/>
        ewps21al
        
        '''<remarks/>
        ewps00br
        
        '''<remarks/>
        ewps03br
        
        '''<remarks/>
        ewps07br
        
        '''<remarks/>
        ewps11br
        
        '''<remarks/>
        ewps13br
        
        '''<remarks/>
        ewps15br
        
        '''<remarks/>
        ewps19br
        
        '''<remarks/>
        ewps21br
        
        '''<remarks/>
        ewov19wo
        
        '''<remarks/>
        ewov21wo
        
        '''<remarks/>
        ewov27wo
        
        '''<remarks/>
        ewov33wo
        
        '''<remarks/>
        ewov38wo
        
        '''<remarks/>
        ewov19st
        
        '''<remarks/>
        ewov21st
        
        '''<remarks/>
        ewov27st
        
        '''<remarks/>
        ewov33st
        
        '''<remarks/>
        ewov38st
        
        '''<remarks/>
        ewov19vi
        
        '''<remarks/>
        ewov21vi
        
        '''<remarks/>
        ewov27vi
        
        '''<remarks/>
        ewov33vi
        
        '''<remarks/>
        ewov38vi
        
        '''<remarks/>
        ewov19al
        
        '''<remarks/>
        ewov21al
        
        '''<remarks/>
        ewov27al
        
        '''<remarks/>
        ewov33al
        
        '''<remarks/>
        ewov38al
        
        '''<remarks/>
        ewov19br
        
        '''<remarks/>
        ewov21br
        
        '''<remarks/>
        ewov27br
        
        '''<remarks/>
        ewov33br
        
        '''<remarks/>
        ewov38br
        
        '''<remarks/>
        ewbr00nn
        
        '''<remarks/>
        ewbr05nn
        
        '''<remarks/>
        ewbr10nn
        
        '''<remarks/>
        ewcb00st
        
        '''<remarks/>
        ewcb03st
        
        '''<remarks/>
        ewcb06st
        
        '''<remarks/>
        ewcb00br
        
        '''<remarks/>
        ewcb03br
        
        '''<remarks/>
        ewcb06br
        
        '''<remarks/>
        ewcb00nn
        
        '''<remarks/>
        ewcb03nn
        
        '''<remarks/>
        ewcb06nn
        
        '''<remarks/>
        ewsb00st
    End Enum
    
End Namespace
