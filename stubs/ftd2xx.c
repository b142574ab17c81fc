/*
 * Stand-in for the FTDI D2XX driver (FTD2XX.dll), built as libFTD2XX.so, with a DC590B USB
 * controller board and a DC1674AA demo board on its far end. It is not the driver: it runs the
 * DC590B command strings the program writes against a simulated I2C bus and queues the replies
 * for FT_Read.
 *
 * Commands: s start, p stop, S and two hex digits sends a byte (the first after s is the
 * address), Q and R read one byte and answer two upper-case hex digits, M and a letter picks a
 * mode. An address nobody acknowledges answers N, and the rest of its transaction is ignored.
 * On the bus: an I/O expander at C0/C1 with two bytes, read and written in turn from the first
 * (bit 3 of the first is the charger's IRQ line, low while pending), and the charger at 12/13
 * with registers 0 to 6 (the first byte written sets the register pointer, further bytes write
 * registers, a read returns the register at the pointer; writing register 6 releases IRQ).
 *
 * Settings, read at power-up (an FT_OpenEx while no handle is open):
 *   DC590B_DESCRIPTION  the description the board answers to (default USB SERIAL CONTROLLER)
 *   DC590B_GPIO         the expander's two bytes, four hex digits (default FFFF)
 *   DC1674AA_REGISTERS  registers 0 to 6, 14 hex digits (default 0580FC40C07E00)
 *   DC1674AA_I2C        nack: the charger answers N to its address;
 *                       lost: every transaction answers X (demo board gone)
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define FT_OK 0
#define FT_INVALID_HANDLE 1
#define FT_DEVICE_NOT_FOUND 2
#define FT_OPEN_BY_DESCRIPTION 2
#define MAX_HANDLES 8

enum device { NONE, EXPANDER, CHARGER };

typedef struct {
    int in_use;
    char out[8192];
    int out_len;
} handle_t;

static handle_t handles[MAX_HANDLES];
static int open_count;

/* The board, as powered up. */
static char description[256];
static unsigned char gpio[2];
static unsigned char regs[7];
static int nack, lost;

/* The I2C transaction in progress, shared by every handle. */
static enum device device;
static int reading, expect_address, gpio_index, data_count, reg_pointer;

static void parse_hex(const char *text, unsigned char *bytes, int count, const char *fallback)
{
    unsigned int value;
    int i;
    if (text == NULL || (int)strlen(text) != 2 * count)
        text = fallback;
    for (i = 0; i < count; i++) {
        if (sscanf(text + 2 * i, "%2x", &value) != 1) {
            parse_hex(fallback, bytes, count, fallback);
            return;
        }
        bytes[i] = (unsigned char)value;
    }
}

static void power_up(void)
{
    const char *text = getenv("DC590B_DESCRIPTION");
    const char *i2c = getenv("DC1674AA_I2C");
    snprintf(description, sizeof description, "%s", text ? text : "USB SERIAL CONTROLLER");
    parse_hex(getenv("DC590B_GPIO"), gpio, 2, "FFFF");
    parse_hex(getenv("DC1674AA_REGISTERS"), regs, 7, "0580FC40C07E00");
    nack = i2c != NULL && strcmp(i2c, "nack") == 0;
    lost = i2c != NULL && strcmp(i2c, "lost") == 0;
    device = NONE;
}

static void answer(handle_t *h, const char *text)
{
    int n = (int)strlen(text);
    if (h->out_len + n <= (int)sizeof h->out) {
        memcpy(h->out + h->out_len, text, n);
        h->out_len += n;
    }
}

static void send_byte(handle_t *h, unsigned char byte)
{
    if (expect_address) {
        expect_address = 0;
        reading = byte & 1;
        gpio_index = data_count = 0;
        if ((byte & 0xFE) == 0xC0) {
            device = EXPANDER;
        } else if ((byte & 0xFE) == 0x12 && !nack) {
            device = CHARGER;
        } else {
            device = NONE;
            answer(h, "N");
        }
    } else if (device == NONE || reading) {
        return;
    } else if (device == EXPANDER) {
        gpio[gpio_index] = byte;
        gpio_index = (gpio_index + 1) % 2;
    } else if (data_count++ == 0) {
        reg_pointer = byte;
    } else {
        if (reg_pointer < 7)
            regs[reg_pointer] = byte;
        if (reg_pointer == 6)
            gpio[0] |= 8; /* the charger releases its IRQ line */
        reg_pointer++;
    }
}

static void read_byte(handle_t *h)
{
    unsigned char byte = 0xFF; /* a device addressed for writing does not drive the bus */
    char text[3];
    if (device == EXPANDER && reading) {
        byte = gpio[gpio_index];
        gpio_index = (gpio_index + 1) % 2;
    } else if (device == CHARGER && reading) {
        byte = reg_pointer < 7 ? regs[reg_pointer] : 0;
    }
    snprintf(text, sizeof text, "%02X", byte);
    answer(h, text);
}

static void run(handle_t *h, const char *command, int length)
{
    unsigned int value;
    char digits[3] = { 0 };
    int i = 0;
    while (i < length) {
        char c = command[i++];
        if (c == 's') {
            expect_address = 1;
            device = NONE;
            if (lost)
                answer(h, "X");
        } else if (c == 'p') {
            device = NONE;
            expect_address = 0;
        } else if (c == 'M') {
            i++;
        } else if (lost) {
            if (c == 'S')
                i += 2;
        } else if (c == 'S' && i + 2 <= length) {
            memcpy(digits, command + i, 2);
            i += 2;
            if (sscanf(digits, "%2x", &value) == 1)
                send_byte(h, (unsigned char)value);
        } else if ((c == 'Q' || c == 'R') && device != NONE) {
            read_byte(h);
        }
    }
}

static handle_t *valid(void *handle)
{
    handle_t *h = handle;
    if (h < handles || h >= handles + MAX_HANDLES || !h->in_use)
        return NULL;
    return h;
}

int FT_OpenEx(void *pArg1, unsigned int Flags, void **pHandle)
{
    int i;
    if (open_count == 0)
        power_up();
    if (Flags != FT_OPEN_BY_DESCRIPTION || pArg1 == NULL || strcmp(pArg1, description) != 0)
        return FT_DEVICE_NOT_FOUND;
    for (i = 0; i < MAX_HANDLES; i++) {
        if (!handles[i].in_use) {
            handles[i].in_use = 1;
            handles[i].out_len = 0;
            open_count++;
            *pHandle = &handles[i];
            return FT_OK;
        }
    }
    return FT_DEVICE_NOT_FOUND;
}

int FT_SetTimeouts(void *handle, unsigned int ReadTimeout, unsigned int WriteTimeout)
{
    (void)ReadTimeout;
    (void)WriteTimeout;
    return valid(handle) ? FT_OK : FT_INVALID_HANDLE;
}

int FT_Write(void *handle, void *lpBuffer, unsigned int dwBytesToWrite, unsigned int *lpdwBytesWritten)
{
    handle_t *h = valid(handle);
    *lpdwBytesWritten = 0;
    if (h == NULL)
        return FT_INVALID_HANDLE;
    run(h, lpBuffer, (int)dwBytesToWrite);
    *lpdwBytesWritten = dwBytesToWrite;
    return FT_OK;
}

/* Returns what is queued, up to the count; a short read is what a timeout gives. */
int FT_Read(void *handle, void *lpBuffer, unsigned int dwBytesToRead, unsigned int *lpdwBytesReturned)
{
    handle_t *h = valid(handle);
    int n;
    *lpdwBytesReturned = 0;
    if (h == NULL)
        return FT_INVALID_HANDLE;
    n = h->out_len < (int)dwBytesToRead ? h->out_len : (int)dwBytesToRead;
    memcpy(lpBuffer, h->out, n);
    memmove(h->out, h->out + n, h->out_len - n);
    h->out_len -= n;
    *lpdwBytesReturned = n;
    return FT_OK;
}

int FT_Close(void *handle)
{
    handle_t *h = valid(handle);
    if (h == NULL)
        return FT_INVALID_HANDLE;
    h->in_use = 0;
    open_count--;
    return FT_OK;
}
