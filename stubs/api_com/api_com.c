/*
 * Stand-in for api_com.dll, the serial-port driver of the LED customer display (a device not on this machine).
 * It keeps the three entry points that libSpxx.clsTLED calls and appends what the display would receive
 * (control bytes as <XX>) to the file named by API_COM_LOG, or api_com.log in the working directory.
 * Mono maps api_com.dll to libapi_com.so through a dllmap in the program's config.
 */
#include <stdio.h>
#include <stdlib.h>

static FILE *open_log(void)
{
    const char *path = getenv("API_COM_LOG");
    return fopen(path && *path ? path : "api_com.log", "ab");
}

int com_init(int com, int baud)
{
    FILE *f = open_log();
    if (!f) return 0;
    fprintf(f, "INIT COM%d %d\n", com, baud);
    fclose(f);
    return 1;
}

int com_send(const unsigned char *buf, long long lens)
{
    FILE *f = open_log();
    long long i;
    if (!f) return 0;
    fputs("SEND ", f);
    for (i = 0; i < lens && buf && buf[i]; i++) {
        if (buf[i] < 0x20) fprintf(f, "<%02X>", buf[i]);
        else fputc(buf[i], f);
    }
    fputc('\n', f);
    fclose(f);
    return 1;
}

int com_rest(void)
{
    FILE *f = open_log();
    if (!f) return 0;
    fputs("RESET\n", f);
    fclose(f);
    return 1;
}
