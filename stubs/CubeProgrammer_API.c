/* Stand-in for ST's programmer library (CubeProgrammer_API), with only the members that
 * src/CubeProgrammerAPI.vb declares, in the form it declares them. It acts on the stand-in
 * device's state folder, named by the environment variable DFU_DEVICE_DIR: the file "dfu"
 * is there while the device is in DFU mode, "flash.bin" is its flash image.
 * Built with gcc into DFU/api/lib/libCubeProgrammer_API.so beside the program (stubs/build). */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

typedef struct {
    char usbIndex[10];
    int busNumber;
    int addressNumber;
    char productId[100];
    char serialNumber[100];
    unsigned int dfuVersion;
} dfuDeviceInfo;

static dfuDeviceInfo devices[1];
static char loadersPath[1024];
static int connected;

static void statePath(char *out, size_t size, const char *name)
{
    const char *dir = getenv("DFU_DEVICE_DIR");
    snprintf(out, size, "%s/%s", dir ? dir : ".", name);
}

static int inDfuMode(void)
{
    char path[1024];
    statePath(path, sizeof path, "dfu");
    return access(path, F_OK) == 0;
}

void setLoadersPath(const char *path)
{
    snprintf(loadersPath, sizeof loadersPath, "%s", path ? path : "");
}

int getDfuDeviceList(dfuDeviceInfo **dfuList, uint16_t pid, uint16_t vid)
{
    (void)pid;
    (void)vid;
    memset(devices, 0, sizeof devices);
    *dfuList = devices;
    if (!inDfuMode())
        return 0;
    strcpy(devices[0].usbIndex, "USB1");
    devices[0].busNumber = 1;
    devices[0].addressNumber = 1;
    strcpy(devices[0].productId, "STM32 BOOTLOADER");
    strcpy(devices[0].serialNumber, "000001");
    devices[0].dfuVersion = 0x011a;
    return 1;
}

int connectDfuBootloader(const char *usbIndex)
{
    connected = usbIndex && strcmp(usbIndex, "USB1") == 0 && inDfuMode();
    return connected ? 0 : -5;
}

void disconnect(void)
{
    connected = 0;
}

void deleteInterfaceList(void)
{
    memset(devices, 0, sizeof devices);
}

/* The paths arrive as UTF-16 (CharSet.Unicode); the file system wants UTF-8. */
static void utf16ToUtf8(const uint16_t *in, char *out, size_t size)
{
    size_t n = 0;
    for (; in && *in && n + 4 < size; in++) {
        uint32_t c = *in;
        if (c >= 0xD800 && c < 0xDC00 && in[1] >= 0xDC00 && in[1] < 0xE000)
            c = 0x10000 + ((c - 0xD800) << 10) + (*++in - 0xDC00);
        if (c < 0x80) {
            out[n++] = (char)c;
        } else if (c < 0x800) {
            out[n++] = (char)(0xC0 | c >> 6);
            out[n++] = (char)(0x80 | (c & 0x3F));
        } else if (c < 0x10000) {
            out[n++] = (char)(0xE0 | c >> 12);
            out[n++] = (char)(0x80 | (c >> 6 & 0x3F));
            out[n++] = (char)(0x80 | (c & 0x3F));
        } else {
            out[n++] = (char)(0xF0 | c >> 18);
            out[n++] = (char)(0x80 | (c >> 12 & 0x3F));
            out[n++] = (char)(0x80 | (c >> 6 & 0x3F));
            out[n++] = (char)(0x80 | (c & 0x3F));
        }
    }
    out[n] = 0;
}

static int hexByte(const char *s)
{
    unsigned int v;
    return sscanf(s, "%2x", &v) == 1 ? (int)v : -1;
}

/* Reads an Intel HEX file. With flash NULL it only checks every record; otherwise it writes
 * each data record at its address less base, erased gaps filled with 0xFF. */
static int readHex(FILE *hex, FILE *flash, uint32_t base)
{
    char line[600];
    uint32_t upper = 0;
    int end = 0;
    while (!end && fgets(line, sizeof line, hex)) {
        uint8_t data[256];
        int i, sum, count, type;
        uint32_t address;
        line[strcspn(line, "\r\n")] = 0;
        if (line[0] == 0)
            continue;
        count = hexByte(line + 1);
        if (line[0] != ':' || count < 0 || (int)strlen(line) != 11 + 2 * count)
            return 1;
        for (i = 0, sum = 0; i < count + 5; i++) {
            int b = hexByte(line + 1 + 2 * i);
            if (b < 0)
                return 1;
            if (i >= 4 && i < count + 4)
                data[i - 4] = (uint8_t)b;
            sum += b;
        }
        if (sum & 0xFF)
            return 1;
        address = (uint32_t)(hexByte(line + 3) << 8 | hexByte(line + 5));
        type = hexByte(line + 7);
        if (type == 1)
            end = 1;
        else if (type == 2 && count == 2)
            upper = (uint32_t)(data[0] << 8 | data[1]) << 4;
        else if (type == 4 && count == 2)
            upper = (uint32_t)(data[0] << 8 | data[1]) << 16;
        else if (type == 0) {
            uint32_t at = upper + address;
            long size;
            if (at < base)
                return 1;
            if (!flash)
                continue;
            fseek(flash, 0, SEEK_END);
            for (size = ftell(flash); size < (long)(at - base); size++)
                fputc(0xFF, flash);
            fseek(flash, (long)(at - base), SEEK_SET);
            if (fwrite(data, 1, (size_t)count, flash) != (size_t)count)
                return 1;
        } else if (type != 3 && type != 5)
            return 1;
    }
    return end ? 0 : 1;
}

int downloadFile(const uint16_t *filePath, unsigned int address, unsigned int skipErase,
                 unsigned int verify, const uint16_t *binPath)
{
    char path[4096], flashPath[1024];
    FILE *hex, *flash;
    int result;
    (void)verify; /* the image is written in place: reading it back always matches */
    (void)binPath;
    if (!connected)
        return -1;
    utf16ToUtf8(filePath, path, sizeof path);
    hex = fopen(path, "r");
    if (!hex)
        return -2;
    result = readHex(hex, NULL, address);
    if (result == 0) {
        statePath(flashPath, sizeof flashPath, "flash.bin");
        flash = fopen(flashPath, skipErase ? "r+b" : "w+b");
        if (!flash)
            flash = fopen(flashPath, "w+b");
        rewind(hex);
        result = flash ? readHex(hex, flash, address) : 1;
        if (flash)
            fclose(flash);
    }
    fclose(hex);
    return result ? -3 : 0;
}
