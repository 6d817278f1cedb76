/*
 * Stand-in for Windows' USB stack: the few setupapi, winusb and kernel32 functions that
 * FusionBrainWinUSB's DeviceManagement and WinUsbDevice call, for machines with no Windows and no
 * board. Mono loads it in their place through the <dllmap> entries of FusionBrainWinUSB.dll.config.
 *
 * Boards are plain folders. The folder named by WINUSB_STUB_DIR holds one subfolder per device
 * interface GUID (lower case, as Guid.ToString() writes it); each folder in that holds one attached
 * board, enumerated in name order, and its path is the board's device path. A board has one
 * interrupt OUT pipe (0x01) and one interrupt IN pipe (0x81): a write stores the bytes in the file
 * "out" of the board's folder, a read answers with the bytes of its file "in"; both hold decimal
 * byte values separated by white space. As with WinUSB, a board opens once at a time: CreateFile
 * fails while this process still holds a handle to it.
 */
#include <dirent.h>
#include <limits.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>

typedef int BOOL;
typedef struct { uint32_t Data1; uint16_t Data2, Data3; uint8_t Data4[8]; } GUID;
typedef struct { uint32_t cbSize; GUID InterfaceClassGuid; uint32_t Flags; uintptr_t Reserved; } SP_DEVICE_INTERFACE_DATA;
typedef struct { uint8_t bLength, bDescriptorType, bInterfaceNumber, bAlternateSetting, bNumEndpoints,
                 bInterfaceClass, bInterfaceSubClass, bInterfaceProtocol, iInterface; } USB_INTERFACE_DESCRIPTOR;
typedef struct { int32_t PipeType; uint8_t PipeId; uint16_t MaximumPacketSize; uint8_t Interval; } WINUSB_PIPE_INFORMATION;

#define INVALID_HANDLE_VALUE ((void *)(intptr_t)-1)
#define PIPE_OUT 0x01
#define PIPE_IN 0x81

typedef struct { int count; char **paths; } device_set; /* a SetupDiGetClassDevs list */
typedef struct board { char path[PATH_MAX]; struct board *next; } board; /* a CreateFile handle, also the WinUSB handle */

static board *open_boards; /* the handles not closed yet */

static int is_folder(const char *path)
{
    struct stat st;
    return stat(path, &st) == 0 && S_ISDIR(st.st_mode);
}

static int no_dots(const struct dirent *e) { return e->d_name[0] != '.'; }

void *SetupDiGetClassDevsA(const GUID *g, const char *enumerator, void *parent, uint32_t flags)
{
    device_set *set = calloc(1, sizeof *set);
    const char *root = getenv("WINUSB_STUB_DIR");
    char dir[PATH_MAX];
    struct dirent **names;
    (void)enumerator; (void)parent; (void)flags;
    if (!root) return set;
    snprintf(dir, sizeof dir, "%s/%08x-%04x-%04x-%02x%02x-%02x%02x%02x%02x%02x%02x", root, g->Data1, g->Data2, g->Data3,
             g->Data4[0], g->Data4[1], g->Data4[2], g->Data4[3], g->Data4[4], g->Data4[5], g->Data4[6], g->Data4[7]);
    int n = scandir(dir, &names, no_dots, alphasort);
    if (n <= 0) return set;
    set->paths = calloc(n, sizeof *set->paths);
    for (int i = 0; i < n; i++) {
        char path[PATH_MAX];
        snprintf(path, sizeof path, "%s/%s", dir, names[i]->d_name);
        if (is_folder(path)) set->paths[set->count++] = strdup(path);
        free(names[i]);
    }
    free(names);
    return set;
}

BOOL SetupDiEnumDeviceInterfaces(device_set *set, void *info, const GUID *g, uint32_t index, SP_DEVICE_INTERFACE_DATA *data)
{
    (void)info;
    if (index >= (uint32_t)set->count) return 0;
    data->InterfaceClassGuid = *g;
    data->Flags = 1; /* SPINT_ACTIVE */
    data->Reserved = index;
    return 1;
}

/* SP_DEVICE_INTERFACE_DETAIL_DATA_A: a DWORD cbSize, then the path */
BOOL SetupDiGetDeviceInterfaceDetailA(device_set *set, const SP_DEVICE_INTERFACE_DATA *data, char *detail,
                                      uint32_t size, uint32_t *required, void *info)
{
    (void)info;
    if (data->Reserved >= (uintptr_t)set->count) return 0;
    const char *path = set->paths[data->Reserved];
    uint32_t need = 4 + strlen(path) + 1;
    if (required) *required = need;
    if (!detail || size < need) return 0;
    strcpy(detail + 4, path);
    return 1;
}

BOOL SetupDiDestroyDeviceInfoList(device_set *set)
{
    for (int i = 0; i < set->count; i++) free(set->paths[i]);
    free(set->paths);
    free(set);
    return 1;
}

void *CreateFileA(const char *name, uint32_t access, uint32_t share, void *security, uint32_t disposition,
                  uint32_t flags, void *templ)
{
    (void)access; (void)share; (void)security; (void)disposition; (void)flags; (void)templ;
    if (!name || !is_folder(name)) return INVALID_HANDLE_VALUE; /* unplugged */
    for (board *o = open_boards; o; o = o->next)
        if (strcmp(o->path, name) == 0) return INVALID_HANDLE_VALUE; /* already open */
    board *b = calloc(1, sizeof *b);
    snprintf(b->path, sizeof b->path, "%s", name);
    b->next = open_boards;
    open_boards = b;
    return b;
}

BOOL CloseHandle(board *b)
{
    if (!b || b == INVALID_HANDLE_VALUE) return 0;
    for (board **o = &open_boards; *o; o = &(*o)->next)
        if (*o == b) { *o = b->next; break; }
    free(b);
    return 1;
}

BOOL WinUsb_Initialize(board *b, board **iface)
{
    if (!b || b == INVALID_HANDLE_VALUE) return 0;
    *iface = b;
    return 1;
}

BOOL WinUsb_Free(board *iface) { return iface != NULL; }

BOOL WinUsb_QueryInterfaceSettings(board *iface, uint8_t alt, USB_INTERFACE_DESCRIPTOR *d)
{
    if (!iface || alt != 0) return 0;
    memset(d, 0, sizeof *d);
    d->bLength = 9;
    d->bDescriptorType = 4; /* INTERFACE */
    d->bNumEndpoints = 2;
    d->bInterfaceClass = 0xff;
    return 1;
}

BOOL WinUsb_QueryPipe(board *iface, uint8_t alt, uint8_t index, WINUSB_PIPE_INFORMATION *p)
{
    if (!iface || alt != 0 || index > 1) return 0;
    p->PipeType = 3; /* UsbdPipeTypeInterrupt */
    p->PipeId = index == 0 ? PIPE_OUT : PIPE_IN;
    p->MaximumPacketSize = 64;
    p->Interval = 1;
    return 1;
}

static FILE *open_in_board(const board *b, const char *file, const char *mode)
{
    char path[PATH_MAX];
    snprintf(path, sizeof path, "%s/%s", b->path, file);
    return fopen(path, mode);
}

BOOL WinUsb_WritePipe(board *iface, uint8_t pipe, const uint8_t *buf, uint32_t len, uint32_t *done, void *overlapped)
{
    (void)overlapped;
    if (!iface || pipe != PIPE_OUT) return 0;
    FILE *f = open_in_board(iface, "out", "w");
    if (!f) return 0;
    for (uint32_t i = 0; i < len; i++) fprintf(f, i + 1 < len ? "%u " : "%u", buf[i]);
    fputc('\n', f);
    fclose(f);
    *done = len;
    return 1;
}

BOOL WinUsb_ReadPipe(board *iface, uint8_t pipe, uint8_t *buf, uint32_t len, uint32_t *done, void *overlapped)
{
    (void)overlapped;
    if (!iface || pipe != PIPE_IN) return 0;
    FILE *f = open_in_board(iface, "in", "r");
    if (!f) return 0;
    unsigned value;
    uint32_t n = 0;
    while (n < len && fscanf(f, "%u", &value) == 1) buf[n++] = (uint8_t)value;
    fclose(f);
    *done = n;
    return 1;
}
