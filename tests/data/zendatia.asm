; ZendaTia test configuration for the ATtiny2313
.include "tn2313def.inc"

.equ tachopulse = 1
.equ rad = 168
.equ intervall = 333
.equ hex_offset = 8
.equ reeddelay = 15
.equ delay_automatic = 20
.equ rstrecke = 5
.equ tstrecke = 2
.equ pumpstoesse = 4
.equ nosignal = 40
.equ notintervall = 8
.equ pumpcross = 8
.equ wegcross = 50
.equ pumpnormal = 1
.equ wegregen = 66
.equ regendelay = 5
.equ PumpRegen = 2
.equ pumptest = 50
.equ pumpontest = 50
.equ pumpofftest = 40
.equ pumpon = 200
.equ pumpoff = 180

#define Force_ReedDelay_On (0)
#define Force_ReedDelay_Off (0)
#define Enable_ExtraOelen (1)
#define Add_Rain (0)
#define Enable_SpeedProgression (1)
#define Enable_BlinkNotlauf (1)
#define Enable_Notlauf (1)
#define Enable_Notlauf_Dynamisch (0)
#define Enable_LED_Test (0)
#define Enable_BlinkRain_for_Cross (1)
#define Enable_Blink2sek_extRegenLED (0)
#define Enable_Blink15sek_extRegenLED (1)
#define Enable_Blink2sek_CrossLED (0)
#define Enable_Blink15sek_CrossLED (1)

.cseg
.org 0
reset:
	ldi r16, intervall / 2
	ldi r17, rad
	ldi r18, hex_offset
.if Enable_Notlauf
	ldi r19, nosignal
.endif
	rjmp reset

speedprogression:
.db 80, 120
.db 120, 140
end_speedprogression:
