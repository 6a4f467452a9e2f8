/* Stand-in for the IC-card reader DLL mwrf32.dll, built as libmwrf32.so, which Mono loads. The
   card on the reader is the one whose serial (a decimal number) the environment variable
   MWRF32_CARD holds; with none set there is no card. Calls return 0 when they succeed. */
#include <stdlib.h>

static int open_port = -1;

static int opened(int icdev)
{
    return open_port >= 0 && icdev == open_port + 1;
}

/* Opens the reader on the port; returns its device handle, or -1 for a negative port. */
int rf_init(short port, long long baud)
{
    if (port < 0) return -1;
    open_port = port;
    return port + 1;
}

int rf_exit(int icdev)
{
    if (!opened(icdev)) return -1;
    open_port = -1;
    return 0;
}

int rf_beep(int icdev, unsigned int msec)
{
    return opened(icdev) ? 0 : -1;
}

/* The serial of the card on the open reader; 1 when there is none. */
static int card(int icdev, unsigned long long *snr)
{
    const char *serial = getenv("MWRF32_CARD");
    if (!opened(icdev)) return -1;
    if (!serial || !*serial) return 1;
    *snr = strtoull(serial, NULL, 10);
    return 0;
}

short rf_card(int icdev, char mode, unsigned long long *snr)
{
    return (short)card(icdev, snr);
}

int rf_anticoll(int icdev, char bcnt, unsigned long long *snr)
{
    return card(icdev, snr);
}

int rf_halt(int icdev)
{
    return opened(icdev) ? 0 : -1;
}
