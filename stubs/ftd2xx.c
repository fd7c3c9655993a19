/*
 * Stand-in for the FTDI D2XX driver (FTD2XX.DLL) with one USB I/O board plugged in: only the
 * functions that the program calls. The board is plugged in when the file named by the
 * environment variable FTD2XX_STUB_BOARD exists. Its first line holds the input ports' values,
 * two hex digits a port, port 0 first; it is read again at each command that reports inputs.
 * Each command taken and each reply given is printed to standard error, a line each.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define FT_OK 0
#define FT_INVALID_HANDLE 1
#define FT_DEVICE_NOT_FOUND 2
#define FT_DEVICE_NOT_OPENED 3
#define FT_OPEN_BY_DESCRIPTION 2
#define BOARD_HANDLE 1
#define PORTS 16

static int opened;
static unsigned char out_port[PORTS];
static char command[64];
static size_t command_len;
static char received[512]; /* replies waiting to be read, each ending in CR */
static size_t received_len, received_pos;

static int hex_digit(char c)
{
    if (c >= '0' && c <= '9') return c - '0';
    if (c >= 'A' && c <= 'F') return c - 'A' + 10;
    if (c >= 'a' && c <= 'f') return c - 'a' + 10;
    return -1;
}

static int hex_byte(const char *s)
{
    int high = hex_digit(s[0]), low = high < 0 ? -1 : hex_digit(s[1]);
    return low < 0 ? -1 : high * 16 + low;
}

static FILE *open_board_file(void)
{
    const char *path = getenv("FTD2XX_STUB_BOARD");
    return path ? fopen(path, "r") : NULL;
}

/* Input port p from the board file's first line; 0 where the line does not give it. */
static int input_port(int p)
{
    char line[2 * PORTS + 2] = "";
    FILE *f = open_board_file();
    int value;

    if (f) {
        if (!fgets(line, sizeof line, f)) line[0] = '\0';
        fclose(f);
    }
    if (strlen(line) < (size_t)(2 * p + 2)) return 0;
    value = hex_byte(line + 2 * p);
    return value < 0 ? 0 : value;
}

/* Carries out the command in command[0..n) and queues its reply, if any, to be read. */
static void take_command(size_t n)
{
    const char *c = command;
    int p = n > 2 ? hex_digit(c[2]) : -1;
    char reply[64];
    size_t reply_len;
    int i;

    reply[0] = '\0';
    if (n == 1 && c[0] == 'V') {
        strcpy(reply, "U1.00");
    } else if (n >= 2 && c[0] == 'E') {
        switch (c[1]) {
        case 'T':
        case 'C':
            if (n == 2) {
                memset(out_port, 0, sizeof out_port);
                sprintf(reply, "E%c", c[1]);
            }
            break;
        case 'O':
            if (n == 3 && p >= 0) {
                sprintf(reply, "EO%X%02X", p, out_port[p]);
            } else if (n == 5 && p >= 0 && hex_byte(c + 3) >= 0) {
                out_port[p] = (unsigned char)hex_byte(c + 3);
                strcpy(reply, "EO");
            }
            break;
        case 'N':
        case 'F':
            if (n == 4 && p >= 0 && c[3] >= '0' && c[3] <= '7') {
                if (c[1] == 'N') out_port[p] |= 1 << (c[3] - '0');
                else out_port[p] &= ~(1 << (c[3] - '0'));
                sprintf(reply, "E%c", c[1]);
            }
            break;
        case 'I':
            if (n == 3 && p >= 0) sprintf(reply, "EI%X%02X", p, input_port(p));
            break;
        case 'B':
            if (n == 2) {
                sprintf(reply, "EB0%02X%02X%02X", input_port(0), out_port[0], out_port[1]);
                for (i = 3; i < 16; i++) strcat(reply, "00");
            }
            break;
        case 'E':
            if (n == 2) strcpy(reply, "EE0O12-I08");
            break;
        }
    }
    fprintf(stderr, "board took: %.*s\n", (int)n, c);
    reply_len = strlen(reply);
    if (reply_len == 0) return;
    fprintf(stderr, "board gave: %s\n", reply);
    received_len -= received_pos;
    memmove(received, received + received_pos, received_len);
    received_pos = 0;
    if (received_len + reply_len < sizeof received) {
        memcpy(received + received_len, reply, reply_len);
        received_len += reply_len;
        received[received_len++] = '\r';
    }
}

static int is_open(int handle)
{
    return opened && handle == BOARD_HANDLE;
}

int FT_OpenEx(void *arg, int flags, int *handle)
{
    FILE *f;

    (void)arg;
    if (flags != FT_OPEN_BY_DESCRIPTION || !(f = open_board_file())) return FT_DEVICE_NOT_FOUND;
    fclose(f);
    if (opened) return FT_DEVICE_NOT_OPENED;
    opened = 1;
    *handle = BOARD_HANDLE;
    fprintf(stderr, "board opened\n");
    return FT_OK;
}

int FT_Close(int handle)
{
    if (!is_open(handle)) return FT_INVALID_HANDLE;
    opened = 0;
    fprintf(stderr, "board closed\n");
    return FT_OK;
}

int FT_SetTimeouts(int handle, int read_timeout, int write_timeout)
{
    (void)read_timeout;
    (void)write_timeout;
    return is_open(handle) ? FT_OK : FT_INVALID_HANDLE;
}

int FT_Purge(int handle, int mask)
{
    if (!is_open(handle)) return FT_INVALID_HANDLE;
    if (mask & 1) received_len = received_pos = 0;
    if (mask & 2) command_len = 0;
    return FT_OK;
}

int FT_Write(int handle, const char *buffer, int size, int *written)
{
    int i;

    if (!is_open(handle)) return FT_INVALID_HANDLE;
    for (i = 0; i < size; i++) {
        if (buffer[i] == '\r') {
            take_command(command_len);
            command_len = 0;
        } else if (command_len < sizeof command) {
            command[command_len++] = buffer[i];
        }
    }
    *written = size;
    return FT_OK;
}

int FT_Read(int handle, char *buffer, int size, int *bytes_read)
{
    size_t n = received_len - received_pos;

    if (!is_open(handle)) return FT_INVALID_HANDLE;
    if (n > (size_t)size) n = (size_t)size;
    memcpy(buffer, received + received_pos, n);
    received_pos += n;
    *bytes_read = (int)n;
    return FT_OK;
}
