/*
 * Stand-in for CoreDll.dll, the system library of the handheld Windows device the program was
 * written for. It is not that library: it exports only KernelIoControl, answers only
 * IOCTL_HAL_GET_DEVICEID, and gives this machine's own id (/etc/machine-id) as the device's unique
 * id and this machine's hardware name (uname) as the platform id, in the layout GetDeviceID
 * (src/ModuleLicense.vb) reads. Built as libCoreDll.so beside Fengshui.exe, where Mono's DllImport
 * finds it for "CoreDll.dll".
 */
#include <errno.h>
#include <stdio.h>
#include <string.h>
#include <sys/utsname.h>

#define IOCTL_HAL_GET_DEVICEID 0x01010054
#define ERROR_NOT_SUPPORTED 50
#define ERROR_INSUFFICIENT_BUFFER 122
#define HEADER_SIZE 20

static void put_int(unsigned char *buf, int at, int value)
{
    memcpy(buf + at, &value, 4);
}

/* Reads the hex digits of /etc/machine-id as bytes; returns how many bytes, 0 when there is none. */
static int read_machine_id(unsigned char *id, int max)
{
    FILE *f = fopen("/etc/machine-id", "r");
    unsigned int byte;
    int n = 0;
    if (f == NULL)
        return 0;
    while (n < max && fscanf(f, "%2x", &byte) == 1)
        id[n++] = (unsigned char)byte;
    fclose(f);
    return n;
}

int KernelIoControl(int code, void *in_buf, int in_size, unsigned char *out_buf, int out_size,
                    int *bytes_returned)
{
    unsigned char id[64];
    struct utsname name;
    int id_len, plat_len, needed;
    (void)in_buf;
    (void)in_size;

    id_len = read_machine_id(id, sizeof id);
    if (code != IOCTL_HAL_GET_DEVICEID || id_len == 0 || uname(&name) != 0) {
        errno = ERROR_NOT_SUPPORTED;
        return 0;
    }
    plat_len = (int)strlen(name.machine);
    needed = HEADER_SIZE + id_len + plat_len;
    if (bytes_returned != NULL)
        *bytes_returned = needed;
    if (out_buf == NULL || out_size < needed) {
        if (out_buf != NULL && out_size >= 4)
            put_int(out_buf, 0, needed);
        errno = ERROR_INSUFFICIENT_BUFFER;
        return 0;
    }
    put_int(out_buf, 0, needed);
    put_int(out_buf, 4, HEADER_SIZE);
    put_int(out_buf, 8, id_len);
    put_int(out_buf, 12, HEADER_SIZE + id_len);
    put_int(out_buf, 16, plat_len);
    memcpy(out_buf + HEADER_SIZE, id, id_len);
    memcpy(out_buf + HEADER_SIZE + id_len, name.machine, plat_len);
    return 1;
}
