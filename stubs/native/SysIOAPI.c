/*
 * Stand-in for SysIOAPI.dll, the handheld's radio power library, so the program
 * runs on Linux under Mono. It switches nothing: it only keeps the Bluetooth and
 * WLAN power states it was told and reports them back.
 */
#include <stdint.h>

static int btOn = 0;
static int wlanOn = 1;

void BT_PowerEnable(int on)
{
    btOn = on != 0;
}

uint8_t BT_PowerStatus(void)
{
    return (uint8_t)btOn;
}

void WLANPowerEnable(int on)
{
    wlanOn = on != 0;
}

int GetWLANStatus(void)
{
    return wlanOn;
}
